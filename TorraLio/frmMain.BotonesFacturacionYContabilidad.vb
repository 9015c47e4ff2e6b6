' Handles the main window's ribbon buttons for customer and supplier documents, accounting,
' treasury, logistics, documentation, tools, reports, HR and CRM. Each click either opens another
' form or hands off to a helper object. Most handlers use the project's default form instances, so
' a second click brings back the window that is already open. Handlers that create forms with New
' open a fresh window every time. Slow openings are bracketed by modInicio's blocking wait form,
' and document forms get a caption and colour pushed into their search control before Show.
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraBars
Imports System.CodeDom
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraReports.UI

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Comunicación, Ventas, Presupuestos Clientes, Pedidos Clientes, Funciones Complementarias"

#Region "SAT"
    ''' <summary>
    ''' Pattern shared by many handlers below: the default instance is made an MDI child of this
    ''' window and then shown. A default instance lives until its form is closed, so clicking again
    ''' re-shows the open window instead of creating a duplicate.
    ''' </summary>
    Private Sub btnSatClientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSatClientes.ItemClick

        ' The blocking wait form opens before anything else. Nothing else in this handler closes
        ' it, so the matching close call must stay reachable on every path through the handler.
        modInicio.AbrirFrmEspereConBloqueo
        frmSATclientes.MdiParent = Me
        frmSATclientes.Show
        modInicio.CerrarFrmEspereConBloqueo
        ' Focus is requested last, after the wait form has been closed, so the SAT window is the
        ' final window activated by this click.
        frmSATclientes.Focus
    End Sub
#End Region


#Region "Información"

    Private Sub cmdAgendPend_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdAgendPend.ItemClick

        frmAgendaDev.MdiParent = Me
        frmAgendaDev.Show
        frmAgendaDev.Focus
    End Sub

    Private Sub btnEventosActivos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnEventosActivos.ItemClick

        frmControlEventos.MdiParent = Me
        frmControlEventos.Show
    End Sub

    Private Sub btnDevolMasiva_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDevolMasiva.ItemClick

        ' A new instance is created on each click and shown modally. ShowDialog blocks this
        ' handler, and input to the main window, until the user closes it.
        Dim frm As New frmOrdenCargaEANEntrada
        frm.ShowDialog
    End Sub

    Private Sub btnInventario_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnInventario.ItemClick

        frmInvenCodBar.MdiParent = Me
        frmInvenCodBar.Show()
    End Sub
#End Region

#Region "VENTAS"

#Region "Clientes"

#Region "Presupuestos"
    Private Sub btnPresupuestosV_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPresupuestosV.ItemClick


        modInicio.AbrirFrmEspereConBloqueo()

        ' The flag is set before Show, so it is already in place when Show runs the form's own
        ' code. What it causes is decided inside frmPresupuestosClientes.
        frmPresupuestosClientes.bCargarFicheros = True
        ' The caption goes into the search control nested inside the form's events control. The
        ' label colour and the hover colour of the new-document button are kept equal, with black
        ' hover text, so each document type carries one colour (Gold here).
        frmPresupuestosClientes.CtlPresuEventos1.CtlBusquedasDoc1.nbNuevo.Caption = "PRESUPUESTOS CLIENTES"
        frmPresupuestosClientes.CtlPresuEventos1.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.Gold
        frmPresupuestosClientes.CtlPresuEventos1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.Gold
        frmPresupuestosClientes.CtlPresuEventos1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        ' Parented to the window held in modInicio.frmPrincipal rather than Me, as in all eight
        ' document handlers. WinForms throws ArgumentException if that form is not an MDI
        ' container.
        frmPresupuestosClientes.MdiParent = modInicio.frmPrincipal
        frmPresupuestosClientes.Show()

        ' Closed only after Show has returned, so the wait form covers the whole first display of
        ' the document window.
        modInicio.CerrarFrmEspereConBloqueo()

    End Sub
#End Region

#Region "Pedidos"
    Private Sub btnPedidosV_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPedidosV.ItemClick


        modInicio.AbrirFrmEspereConBloqueo()

        frmPedidosClientes.bCargarFicheros = True
        ' Same setup as the customer quotes handler, with LimeGreen as the colour and the search
        ' control again reached through the events control.
        frmPedidosClientes.CtlPedidosEvento1.CtlBusquedasDoc1.nbNuevo.Caption = "PEDIDOS CLIENTES"
        frmPedidosClientes.CtlPedidosEvento1.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.LimeGreen
        frmPedidosClientes.CtlPedidosEvento1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.LimeGreen
        frmPedidosClientes.CtlPedidosEvento1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        frmPedidosClientes.MdiParent = modInicio.frmPrincipal
        frmPedidosClientes.Show()

        modInicio.CerrarFrmEspereConBloqueo()

    End Sub
#End Region

#Region "Albaranes"
    Private Sub btnAlbaranesV_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlbaranesV.ItemClick


        modInicio.AbrirFrmEspereConBloqueo()

        frmAlbaranesClientes.bCargarFicheros = True
        ' Unlike the other customer documents, frmAlbaranesClientes holds CtlBusquedasDoc1
        ' directly rather than inside an events control, so the path to it is shorter here.
        frmAlbaranesClientes.CtlBusquedasDoc1.nbNuevo.Caption = "ALBARANES CLIENTES"
        frmAlbaranesClientes.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.LightBlue
        frmAlbaranesClientes.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.LightBlue
        frmAlbaranesClientes.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        frmAlbaranesClientes.MdiParent = modInicio.frmPrincipal
        frmAlbaranesClientes.Show()

        modInicio.CerrarFrmEspereConBloqueo()

    End Sub
#End Region

#Region "Facturas"
    Private Sub btnFacturasV_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFacturasV.ItemClick

        modInicio.AbrirFrmEspereConBloqueo()

        frmFacturasClientes.bCargarFicheros = True
        frmFacturasClientes.CtlFacturasEvento1.CtlBusquedasDoc1.nbNuevo.Caption = "FACTURAS CLIENTES"
        ' LightBlue is the same colour set for frmAlbaranesClientes, so these two customer
        ' documents share one colour.
        frmFacturasClientes.CtlFacturasEvento1.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.LightBlue
        frmFacturasClientes.CtlFacturasEvento1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.LightBlue
        frmFacturasClientes.CtlFacturasEvento1.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        frmFacturasClientes.MdiParent = modInicio.frmPrincipal
        frmFacturasClientes.Show()

        modInicio.CerrarFrmEspereConBloqueo()

    End Sub
#End Region

#Region "Varios"
    Private Sub btnInfoDia_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnInfoDia.ItemClick

        frmInfoDia.MdiParent = Me
        frmInfoDia.Show()
        frmInfoDia.Focus()
    End Sub
#End Region

#End Region

#Region "Proveedores"

#Region "Presupuestos"
    Private Sub btnPresupuestosC_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPresupuestosC.ItemClick


        modInicio.AbrirFrmEspereConBloqueo()

        frmPresupuestosProve.bCargarFicheros = True
        ' Every supplier document form holds CtlBusquedasDoc1 directly. The four supplier colours
        ' are Goldenrod, Green, Maroon and RoyalBlue, set in the same order of steps as the
        ' customer handlers.
        frmPresupuestosProve.CtlBusquedasDoc1.nbNuevo.Caption = "PRESUPUESTOS PROVEEDORES"
        frmPresupuestosProve.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.Goldenrod
        frmPresupuestosProve.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.Goldenrod
        frmPresupuestosProve.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        frmPresupuestosProve.MdiParent = modInicio.frmPrincipal
        frmPresupuestosProve.Show()

        modInicio.CerrarFrmEspereConBloqueo()

    End Sub
#End Region

#Region "Pedidos"
    Private Sub btnPedidosC_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPedidosC.ItemClick

        modInicio.AbrirFrmEspereConBloqueo()

        frmPedidosProve.bCargarFicheros = True
        frmPedidosProve.CtlBusquedasDoc1.nbNuevo.Caption = "PEDIDOS PROVEEDORES"
        frmPedidosProve.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.Green
        frmPedidosProve.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.Green
        frmPedidosProve.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        frmPedidosProve.MdiParent = modInicio.frmPrincipal
        frmPedidosProve.Show()

        modInicio.CerrarFrmEspereConBloqueo()

    End Sub
#End Region

#Region "Albaranes"
    Private Sub btnAlbaranesC_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlbaranesC.ItemClick


        modInicio.AbrirFrmEspereConBloqueo()

        frmAlbaranesProve.bCargarFicheros = True
        frmAlbaranesProve.CtlBusquedasDoc1.nbNuevo.Caption = "ALBARANES PROVEEDORES"
        frmAlbaranesProve.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.Maroon
        frmAlbaranesProve.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.Maroon
        frmAlbaranesProve.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        frmAlbaranesProve.MdiParent = modInicio.frmPrincipal
        frmAlbaranesProve.Show()

        modInicio.CerrarFrmEspereConBloqueo()

    End Sub
#End Region

#Region "Facturas"
    Private Sub btnFacturasC_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFacturasC.ItemClick


        modInicio.AbrirFrmEspereConBloqueo()

        frmFacturasProve.bCargarFicheros = True
        frmFacturasProve.CtlBusquedasDoc1.nbNuevo.Caption = "FACTURAS PROVEEDORES"
        frmFacturasProve.CtlBusquedasDoc1.lblColorDoc.BackColor = Color.RoyalBlue
        frmFacturasProve.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.RoyalBlue
        frmFacturasProve.CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        frmFacturasProve.MdiParent = modInicio.frmPrincipal
        frmFacturasProve.Show()

        modInicio.CerrarFrmEspereConBloqueo()

    End Sub
#End Region

#End Region

#End Region

#Region "Contabilidad"

#Region "Asientos Contables"
    Private Sub btnDiario_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDiario.ItemClick

        ' Default instance parented to Me and focused. The same three-step pattern repeats for the
        ' transfer form below and for several other forms further down.
        frmDiario.MdiParent = Me
        frmDiario.Show()
        frmDiario.Focus()
    End Sub

    Private Sub btnTraspasoAsi_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTraspasoAsi.ItemClick

        frmTraspasoAsientos.MdiParent = Me
        frmTraspasoAsientos.Show()
        frmTraspasoAsientos.Focus()
    End Sub

    Private Sub btnIntroAsientos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIntroAsientos.ItemClick

        ' Unlike its neighbours, this handler parents the form to modInicio.frmPrincipal instead
        ' of Me.
        frmAsientosManual.MdiParent = modInicio.frmPrincipal
        frmAsientosManual.Show()
        frmAsientosManual.Focus()
    End Sub

    Private Sub btnCtasContables_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCtasContables.ItemClick

        ' frmAuxiliar is one form reused for several tables, chosen by sTabla: "SubCuentas" here,
        ' then "Cajas", "FormasPago" and "TiposIva". The name must be assigned before ShowDialog
        ' so it is in place when the dialog loads.
        Dim frmAuxi As New frmAuxiliar
        frmAuxi.sTabla = "SubCuentas"
        frmAuxi.ShowDialog()

    End Sub

#End Region

#Region "Modelos Fiscales"
    Private Sub btn303_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn303.ItemClick
        ' Created with New, so every click opens another independent window. frmMod111 below
        ' behaves the same way, while frmMod347 reuses its default instance.
        Dim frm As New frmMod303
        frm.MdiParent = modInicio.frmPrincipal
        frm.Show()
        frm.Focus()
    End Sub

    Private Sub btn111_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn111.ItemClick
        Dim frm As New frmMod111
        frm.MdiParent = modInicio.frmPrincipal
        frm.Show()
        frm.Focus()
    End Sub

    Private Sub btn347_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btn347.ItemClick

        ' Default instance parented to Me, so a second click returns to the open window rather
        ' than adding one.
        frmMod347.MdiParent = Me
        frmMod347.Show()
        frmMod347.Focus()
    End Sub
#End Region

#Region "Cajas"
    Private Sub btnGestionCajas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGestionCajas.ItemClick
        frmGestionCajas.MdiParent = Me
        frmGestionCajas.Show()
    End Sub

    Private Sub btnIvaCaja_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIvaCaja.ItemClick

        frmIvaCaja.MdiParent = Me
        frmIvaCaja.Show()
        frmIvaCaja.Focus()
    End Sub

    Private Sub btnCajas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCajas.ItemClick
        Dim frmAuxi As New frmAuxiliar
        frmAuxi.sTabla = "Cajas"
        frmAuxi.ShowDialog()
    End Sub
#End Region

#Region "Tesorería"

    ''' <summary>
    ''' Wired to btnTesoreriaCli even though the method name omits the suffix.
    ''' </summary>
    Private Sub btnTesoreria_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTesoreriaCli.ItemClick

        modInicio.AbrirFrmEspereConBloqueo()

        ' A new treasury form is created per click, and its CtlVencimientosII1 control is
        ' configured before the form is ever shown.
        Dim frm As New frmTesoreria
        ' The nine strings are the customer-side names, passed in a fixed order. The supplier
        ' handler passes its own names in the same positions, so both calls must follow the
        ' parameter order of CargarVariablesPublicas. The trailing False is passed through
        ' unchanged.
        frm.CtlVencimientosII1.CargarVariablesPublicas("VtosClientes", "numCdCliente", "BancosClientes", "strNomCliente", "FacClientes", "Cliente", "VtosAgruCli", "Tesorería", "Clientes", False)
        frm.MdiParent = Me
        frm.Text = "TESORERIA CLIENTES"
        ' The wait form is closed before Show here, so unlike in the document handlers it covers
        ' only construction and configuration, not the first display.
        modInicio.CerrarFrmEspereConBloqueo()
        frm.Show()
    End Sub


    Private Sub btnTesoreriaPro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTesoreriaPro.ItemClick

        modInicio.AbrirFrmEspereConBloqueo()

        Dim frm As New frmTesoreria
        frm.CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", "BancosProveedores", "strNomProve", "FacProveedores", "Proveedor", "VtosAgruPro", "Tesorería", "Proveedores", False)
        ' nbRemesados is hidden only in the supplier view. The customer handler leaves it as the
        ' control defines it.
        frm.CtlVencimientosII1.nbRemesados.Visible = False
        frm.MdiParent = Me
        frm.Text = "TESORERIA PROVEEDORES"
        modInicio.CerrarFrmEspereConBloqueo()
        frm.Show()

    End Sub

    Private Sub btnFormasPago_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFormasPago.ItemClick

        Dim frmAuxi As New frmAuxiliar
        frmAuxi.sTabla = "FormasPago"
        frmAuxi.ShowDialog()
    End Sub

    Private Sub btnImpagados_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImpagados.ItemClick

        ' Shown without Focus. If the default instance is already open, Show re-displays it as it
        ' stands.
        frmReclamacionesImpagados.MdiParent = Me
        frmReclamacionesImpagados.Show()
    End Sub

    Private Sub btnRemesaPagare_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRemesaPagare.ItemClick

        frmRemPagare.MdiParent = Me
        frmRemPagare.Show()
        frmRemPagare.Focus()
    End Sub

    Private Sub btnRemesasClientes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRemesasClientes.ItemClick

        ' Same default-instance pattern as frmRemPagare above, parented to Me and focused.
        frmRemesasCli.MdiParent = Me
        frmRemesasCli.Show()
        frmRemesasCli.Focus()
    End Sub
#End Region

#Region "Varios"


    Private Sub btnTiposIva_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTiposIva.ItemClick
        Dim frmAuxi As New frmAuxiliar
        frmAuxi.sTabla = "TiposIva"
        frmAuxi.ShowDialog()
    End Sub

    Private Sub btnFactuSinVtos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFactuSinVtos.ItemClick

        frmFactuSinVtos.MdiParent = Me
        frmFactuSinVtos.Show()
        frmFactuSinVtos.Focus()
    End Sub

    Private Sub btnComprasVentas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComprasVentas.ItemClick

        frmEstadCliPro.MdiParent = Me
        ' Shown without Focus, like frmAnalisisAlquiler below.
        frmEstadCliPro.Show()
    End Sub

    Private Sub btnComparativaAlq_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnComparativaAlq.ItemClick

        frmAnalisisAlquiler.MdiParent = Me
        frmAnalisisAlquiler.Show()
    End Sub

#End Region

#End Region

#Region "Logística"

    Private Sub btnFaltasDispo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFaltasDispo.ItemClick


        ' Both logistics windows open under the blocking wait form and take focus only after the
        ' wait form has closed.
        modInicio.AbrirFrmEspereConBloqueo()

        frmFaltasMaterialEventos.MdiParent = Me
        frmFaltasMaterialEventos.Show()

        modInicio.CerrarFrmEspereConBloqueo()

        frmFaltasMaterialEventos.Focus()
    End Sub

    Private Sub bbFaltasMatPedidos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbFaltasMatPedidos.ItemClick

        modInicio.AbrirFrmEspereConBloqueo()

        frmControlDisponibilidad.MdiParent = Me
        frmControlDisponibilidad.Show()

        modInicio.CerrarFrmEspereConBloqueo()

        frmControlDisponibilidad.Focus()
    End Sub
#End Region

#Region "Documentación"

    Private Sub BtnArchivarDoc_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnArchivarDoc.ItemClick
        ' Using disposes the dialog as soon as ShowDialog returns. A form shown modally is not
        ' disposed by closing it, so this releases it.
        Using frm As New frmArchivarDocumentos
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub btnContratos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContratos.ItemClick

        frmContratos.MdiParent = Me
        frmContratos.Show()
        frmContratos.Focus()
    End Sub

    Private Sub btnControlDocumentos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnControlDocumentos.ItemClick

        frmControlDocumentos.MdiParent = Me
        frmControlDocumentos.Show()
    End Sub

#End Region

#Region "Software"

    Private Sub btnMailing_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMailing.ItemClick

        frmMailingNew.MdiParent = Me
        frmMailingNew.Show()
    End Sub

    Private Sub btnIncidencias_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnIncidencias.ItemClick

        ' Uses the plain AbrirFrmEspere variant rather than the blocking one. Because ShowDialog
        ' blocks, the wait form stays up the whole time the user works in the incidents dialog and
        ' closes only afterwards.
        modInicio.AbrirFrmEspere()

        Using frm As New frmMostrarIncid
            frm.ShowDialog()
        End Using

        modInicio.CerrarFrmEspere()
    End Sub

    Private Sub btnHojaCalculo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHojaCalculo.ItemClick
        ' The extra parentheses turn Me into an expression, so it is passed by value even if
        ' HojaCalculo declares a ByRef parameter.
        objSuite.HojaCalculo((Me))
    End Sub

    Private Sub btnProcesadorTexto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProcesadorTexto.ItemClick
        ' The empty string and False are handed straight to objSuite.ProcesadorTexto; this class
        ' gives them no further meaning.
        objSuite.ProcesadorTexto((Me), "", False)
    End Sub

    Private Sub btnPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPDF.ItemClick
        objSuite.VisorPDF(Me)
    End Sub

    Private Sub btnVisorMSGOutlook_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVisorMSGOutlook.ItemClick
        objSuite.VisorMSGOutlook(Me)
    End Sub

    Private Sub btnOrganigramas_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrganigramas.ItemClick
        objSuite.Organigramas(Me)
    End Sub

    Private Sub btnAlmacenArchivos_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAlmacenArchivos.ItemClick

        ' Only this objSuite call is wrapped in the blocking wait form; the other helper calls in
        ' this region run without one.
        modInicio.AbrirFrmEspereConBloqueo()

        objSuite.AlmacenArchivos(Me)

        modInicio.CerrarFrmEspereConBloqueo()
    End Sub
#End Region

#Region "Informes"
    Private Sub bbDiseñadorInformes_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbDiseñadorInformes.ItemClick
        ' The report buttons below delegate entirely to objInformes; this class adds no state or
        ' checks around them.
        objInformes.CargarGeneradorInfo()
    End Sub


    Private Sub btnImprimirAuto_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirAuto.ItemClick

        ' Default instance parented to Me and shown without Focus.
        frmImprimirFacturas.MdiParent = Me
        frmImprimirFacturas.Show()
    End Sub

    Private Sub bbImportarInf_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbImportarInf.ItemClick
        objInformes.ImportarReport()
    End Sub

    Private Sub bbExportarInf_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbExportarInf.ItemClick
        objInformes.ExportarReport()
    End Sub

    Private Sub bbEliminarInf_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbEliminarInf.ItemClick
        objInformes.EliminarInformes()
    End Sub

#End Region

#Region "RRHH"
    Private Sub btnCalendarioCRM_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCalendarioCRM.ItemClick
        ' The CRM calendar is parented to modInicio.frmPrincipal, and focus is taken only after
        ' the wait form has closed.
        modInicio.AbrirFrmEspereConBloqueo()


        frmCalendarioCRM.MdiParent = modInicio.frmPrincipal
        frmCalendarioCRM.Show()
        modInicio.CerrarFrmEspereConBloqueo()
        frmCalendarioCRM.Focus()
    End Sub

    Private Sub btnCalendarioHR_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCalendarioHR.ItemClick

        ' Opens frmCalOper without setting year, month or freelance, so it shows whatever values
        ' the default instance already holds. CalOper below sets those values first.
        frmCalOper.MdiParent = Me
        frmCalOper.Show()
    End Sub
#End Region

#Region "CRM"
    Private Sub btnCRM_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCRM.ItemClick


        modInicio.AbrirFrmEspereConBloqueo()


        ' CRM does the window placement. The wait form brackets it so the blocking wait covers the
        ' whole opening.
        CRM()


        modInicio.CerrarFrmEspereConBloqueo()

    End Sub

    ''' <summary>
    ''' Opens frmCRM_II either as a top-level window on another screen or as an MDI child of this
    ''' window. The choice depends on a per-user setting and on how many screens are present.
    ''' </summary>
    Public Sub CRM()

        Dim screens = System.Windows.Forms.Screen.AllScreens

        ' Reads bOtraPantallaCRM as a Boolean from ConfiguracionUsuarios, for the row whose
        ' numIdUsuario equals the current user number.
        Dim bAbrirEnOtraPantalla As Boolean = objFunciones.Vinculo("ConfiguracionUsuarios", "bOtraPantallaCRM", "numIdUsuario", objFunciones.UsuarioNum, Funciones.NumTipoDato.Numerico, Funciones.NumTipoDato.Booleano, "", False, Nothing)

        ' Both conditions are required: with a single screen the user setting is ignored and the
        ' MDI branch runs. And evaluates both sides, which has no side effect here because both
        ' are plain values.
        If screens.Length > 1 And bAbrirEnOtraPantalla Then

            frmCRM_II.StartPosition = FormStartPosition.Manual
            ' Shifts the main window's position onto the second screen's bounds. Example:
            ' screens(1).Bounds at X=1920, Y=0 and this window at (100, 50) place frmCRM_II at
            ' (2020, 50). Index 1 is simply the second entry of AllScreens, not necessarily a
            ' screen other than this window's.
            frmCRM_II.Location = New System.Drawing.Point(screens(1).Bounds.X + Location.X, screens(1).Bounds.Y + Location.Y)
            frmCRM_II.Show()
            ' Maximizing happens after positioning and Show, so the window fills the screen it was
            ' placed on.
            frmCRM_II.WindowState = FormWindowState.Maximized
        Else
            ' Fallback: the form becomes an MDI child centred in this window and is given focus.
            frmCRM_II.MdiParent = Me
            frmCRM_II.StartPosition = FormStartPosition.CenterParent
            frmCRM_II.Show()
            frmCRM_II.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Opens the operations calendar already set to a given year, month and freelance flag.
    ''' </summary>
    Public Sub CalOper(ByVal nAño As Integer, ByVal nMes As Integer, bFrelance As Boolean)

        ' The fields are assigned before the combo box, so a SelectedIndexChanged handler raised
        ' by the next line already sees the new year and month.
        frmCalOper.nAño = nAño
        frmCalOper.nnMes = nMes
        ' nMes is used directly as a zero-based index. It must be between -1 and the item count
        ' minus one, or the assignment throws ArgumentOutOfRangeException.
        frmCalOper.cboMes.SelectedIndex = nMes
        frmCalOper.chkFreelance.Checked = bFrelance
        ' Parenting and Show come last, after every value is in place. An already-open default
        ' instance is simply re-shown with the new values.
        frmCalOper.MdiParent = Me
        frmCalOper.Show()
    End Sub
#End Region

#End Region

End Class
