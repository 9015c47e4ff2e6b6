' Sets up and drives the cash-box management form. On load it links the search box to the
' movements grid, fills the cash-box and subaccount lookups and the payment-method combos,
' attaches banded-grid event handlers, and preselects the current user's configured cash box. Each
' activation stamps the date field with the current time and, unless bNoActivatedForm is set,
' reloads the cash box through CargarCrearCaja. Navigation elements hand off to Cobros, Pagos,
' Salidas and Entradas, or open the "Informes Caja" reports.
Partial Public Class frmGestionCajas
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Public WithEvents PanelDatos As DevExpress.XtraEditors.PanelControl
    Public WithEvents PanelEntSal As DevExpress.XtraEditors.PanelControl
    Public WithEvents chkVariosItems As DevExpress.XtraEditors.CheckEdit

    Private clsControlscBuscar As New Funciones.clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmCaja_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        clsControlscBuscar.VincularControlBuscar(grdMovimientos, grdMovimientosView, Me.Name, scBuscar)
        objFunciones.InicializaForm(Me)
        objSlueGrid.Cajas(Me.slueViewCajas, slueCajas)
        objSlueGrid.CargarSubCuentas(Me.slueCtaDocView, Me.slueCtaDoc)
        objSlueGrid.CargarSubCuentas(Me.slueCtaGastosView, Me.slueCtaGastos)
        slueSerie.Text = "A"
        slueSerieES.Text = "G"
        ' The two combos differ. cboFormaPago has "Extracto" and cboFormaPago1 does not, so every
        ' index from 8 on is off by one between them: index 8 is "Extracto" in the first combo and
        ' "Compensación" in the second. Code that reads these combos by index must not assume they
        ' line up.
        cboFormaPago.Properties.Items.Add("Efectivo")
        cboFormaPago.Properties.Items.Add("Tarjeta")
        cboFormaPago.Properties.Items.Add("Pagaré")
        cboFormaPago.Properties.Items.Add("Confirming")
        cboFormaPago.Properties.Items.Add("Talón")
        cboFormaPago.Properties.Items.Add("Transferencia")
        cboFormaPago.Properties.Items.Add("Cheque Ban.")
        cboFormaPago.Properties.Items.Add("Pago Domi.")
        cboFormaPago.Properties.Items.Add("Extracto")
        cboFormaPago.Properties.Items.Add("Compensación")
        cboFormaPago.Properties.Items.Add("Giro")
        cboFormaPago.Properties.Items.Add("TPV")
        ' Index 0 makes "Efectivo" the default payment method.
        cboFormaPago.SelectedIndex = 0
        cboFormaPago1.Properties.Items.Add("Efectivo")
        cboFormaPago1.Properties.Items.Add("Tarjeta")
        cboFormaPago1.Properties.Items.Add("Pagaré")
        cboFormaPago1.Properties.Items.Add("Confirming")
        cboFormaPago1.Properties.Items.Add("Talón")
        cboFormaPago1.Properties.Items.Add("Transferencia")
        cboFormaPago1.Properties.Items.Add("Cheque Ban.")
        cboFormaPago1.Properties.Items.Add("Pago Domi.")
        cboFormaPago1.Properties.Items.Add("Compensación")
        cboFormaPago1.Properties.Items.Add("Giro")
        cboFormaPago1.Properties.Items.Add("TPV")
        cboFormaPago1.SelectedIndex = 0
        ' CType throws an InvalidCastException if any view in grdMovimientos is not a
        ' BandedGridView. Each iteration creates a new clsEventosBANDEDGRID for its view. The
        ' field is overwritten each time and ends up holding the instance built for
        ' grdConceptosView.
        For Each gridView In grdMovimientos.ViewCollection
            Dim bgVw As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView = CType(gridView, DevExpress.XtraGrid.Views.BandedGrid.BandedGridView)
            clsColorearRejilla = New clsEventosBANDEDGRID(bgVw)
        Next
        clsColorearRejilla = New clsEventosBANDEDGRID(Me.grdConceptosView)
        ' Preselects a cash box by passing Vinculo the table ConfiguracionUsuarios, the field
        ' numCdCaja, the key numIdUsuario and the current user's number.
        slueCajas.EditValue = objFunciones.Vinculo("ConfiguracionUsuarios", "numCdCaja", "numIdUsuario", objFunciones.UsuarioNum)
        CtlVencimientosII1.chkAgrupar.Visible = True
        CtlVencimientosII1.nbTodos.Visible = False
        CtlVencimientosII1.nbPendientes.Visible = False
        CtlVencimientosII1.nbRemesados.Visible = False
        CtlVencimientosII1.nbAgrupados.Visible = False
        CtlVencimientosII1.nbDevueltos.Visible = False
        CtlVencimientosII1.nbCobrosPagos.Visible = False
        CtlVencimientosII1.nbAgrupaciones.Visible = False
        CtlVencimientosII1.nbDocumentos.Visible = False
        CtlVencimientosII1.nbEstado.Visible = False
        CtlVencimientosII1.chkAgrupar.Visible = False
    End Sub

    Private Sub frmGestionCajas_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        ' This assignment comes before the flag check, so the date is refreshed on every
        ' activation, even when the reload below is skipped.
        dtFecha.EditValue = Now

        ' Setting bNoActivatedForm stops the form from reloading the cash box when it regains
        ' focus.
        If bNoActivatedForm Then
            Exit Sub
        End If
        CargarCrearCaja()
    End Sub

    Private Sub TabMAIN_Click(sender As Object, e As System.EventArgs) Handles TabMAIN.Click
        ControlTabPane()
    End Sub

    Private Sub slueCajas_QueryCloseUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles slueCajas.QueryCloseUp
        ' Runs while the lookup popup is closing. The cancel argument is left untouched, so the
        ' close always goes ahead, and the reload passes True to CargarCrearCaja.
        CargarCrearCaja(True)
    End Sub

    Private Sub slueCajas_Popup(sender As Object, e As System.EventArgs) Handles slueCajas.Popup
        objFunciones.sluePopupIntro(sender, e)
    End Sub

    ''' <summary>
    ''' Returns the form to its base view: it hides the collection/payment panel, resets the
    ''' translated caption, reloads the cash box and selects the first tab page.
    ''' </summary>
    Private Sub Ficha()
        PanelCobroPago.Visible = False
        lblInfoSeleccion.Caption = objFunciones.TraducirTexto("CAJAS")
        CargarCrearCaja()
        TabMAIN.SelectedPageIndex = 0
    End Sub

    Private Sub nbCobros_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbCobros.ElementClick
        Cobros()
    End Sub

    Private Sub nbPagos_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbPagos.ElementClick
        Pagos()
    End Sub

    Private Sub nbSalidas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbSalidas.ElementClick
        Salidas()
    End Sub
    Private Sub nbEntradas_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbEntradas.ElementClick
        Entradas()
    End Sub

    Private Sub nbInformes_ElementClick(sender As Object, e As DevExpress.XtraBars.Navigation.NavElementEventArgs) Handles nbInformes.ElementClick
        ' The report group is chosen by the fixed key "Informes Caja".
        objInformes.MuestraInformes("Informes Caja")
    End Sub


End Class
