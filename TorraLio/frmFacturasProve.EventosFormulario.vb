' Wires up the supplier-invoice form's lifecycle. On load it binds search boxes to the document
' list grid and the detail grid, applies the user's column settings and sets up child controls for
' supplier tables. On activation it either prompts for a supplier on a new document or refreshes
' the open one, and on close it releases all controls. Deactivate and Activated work as a pair,
' disabling and then re-enabling the detail search box. Flags held elsewhere in the class
' (bCargarFicheros, bNoActivatedForm, bNoCerrar) decide which of these steps run.
Imports DevExpress.XtraBars.Navigation
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Imports Funciones
Imports Microsoft.Win32
Imports SignatureLib
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel
Imports System.Windows.Forms
Imports DevExpress.Pdf.Native
Imports DevExpress.XtraPrinting.Native
Imports DevExpress.XtraRichEdit.Translation
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraPrinting.Export
Imports DevExpress.XtraEditors.Mask.Design

Partial Public Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Declaring these editors Public WithEvents lets other parts of this partial class attach
    ''' handlers to them with Handles clauses.
    ''' </summary>
    Public WithEvents txtDiasAlq As DevExpress.XtraEditors.TextEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtGrupoRef As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtSubGrupoRef As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImporteTotal As DevExpress.XtraEditors.TextEdit
    Public WithEvents chkDtoPorImp As DevExpress.XtraEditors.CheckEdit
    Public WithEvents txtImpBruto As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotalIva As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPortes As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPorDtoComerial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBaseImponible As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtDtoMaterial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtImpDtoComercial As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtPeso As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtBultos As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtTotVatios As DevExpress.XtraEditors.TextEdit
    Public WithEvents slueAlmacen As DevExpress.XtraEditors.SearchLookUpEdit

    Dim modifiedCells As New List(Of GridCell)
    Dim bPrimeraVez As Boolean = False
    ''' <summary>
    ''' Two separate search binders are kept, one for the document list grid and one for the detail
    ''' grid, so each holds its own link set up in Load.
    ''' </summary>
    Private clsControlscBuscar As New clsBuscarGridSearchControl
    Private clsControlscBuscarDetalles As New clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmFacturasProve_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(CtlBusquedasDoc1.GridControl,
                                                 CtlBusquedasDoc1.BandedGridView1,
                                                 Me.Name, CtlBusquedasDoc1.scBuscar, True)
        clsControlscBuscarDetalles.VincularControlBuscar(gridDetalles, gridDetallesView, Me.Name, scBuscarDetalles, True)
        CtlBusquedasDoc1.nbNuevo.Caption = "FACTURAS PROVEEDORES"
        objFunciones.InicializaForm(Me, "")
        clsColorearRejilla = New clsEventosBANDEDGRID(CtlBusquedasDoc1.BandedGridView1, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(CtlBusquedasDoc1.BandedGridView2, False)
        ' The invoice list is filled and the saved column layout applied only when bCargarFicheros
        ' is set, and the column settings are loaded after FacturaC has run.
        If bCargarFicheros Then
            CtlBusquedasDoc1.FacturaC()
            clsControlscBuscar.CargarConfiguracionColumnasGrid()
            ' For users flagged bNoVerPrecios, the total amount and VAT columns are hidden in the
            ' list.
            If objConfiguracion.struConfiUsuarios.bNoVerPrecios Then
                CtlBusquedasDoc1.BandedGridView1.Columns("numTotalImporte").Visible = False
                CtlBusquedasDoc1.BandedGridView1.Columns("numTotalIva").Visible = False
            End If
            NavigationMAIN.SelectedPageIndex = 0
            CtlBusquedasDoc1.scBuscar.Focus()
        End If


        CtlBusquedasDoc1.lblColorDoc.BackColor = Color.RoyalBlue
        CtlBusquedasDoc1.nbNuevo.AppearanceHovered.BackColor = Color.RoyalBlue
        CtlBusquedasDoc1.nbNuevo.AppearanceHovered.ForeColor = Color.Black

        ' The discount, freight and payment-day fields start at zero before InicializaValoresForm
        ' runs.
        txtImpDtoComercial.EditValue = 0
        txtPortes.EditValue = 0
        txtDiasCobro1.EditValue = 0
        txtDiasCobro2.EditValue = 0
        txtDtoMaterial.EditValue = 0
        InicializaValoresForm()
        TabArticulos.PageVisible = False
        SeleccionMultiple = New clsSeleccionMultipleGrid(gridDetallesView)
        SeleccionMultiple.bMultiSele = True
        clsColorearRejilla = New clsEventosBANDEDGRID(gridDetallesView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(GridHistoView, False)

        CtlBarraMtoGestion1.ModoBarra = "CONSULTAS"
        ' The VAT summary's retention amount and percentage editors are disposed, so supplier
        ' invoices show no retention fields.
        CtlResumenIva1.txtImpRetencion.Dispose()
        CtlResumenIva1.txtPorRetencion.Dispose()

        CtlVencimientosII1.sTipoCliPro = "Proveedor"
        CtlVencimientosII1.sNumFactura = Me.txtNumeroDoc
        ' Gives the due-dates control the supplier-side names it works against: due dates, banks,
        ' invoices and groupings.
        CtlVencimientosII1.CargarVariablesPublicas("VtosProveedores", "numCdProveedor", _
                                                  "BancosProveedores", "strNomProve", _
                                                   "FacProveedores", "Proveedor", _
                                                   "VtosAgruPro", "Factura", "Proveedores", False)

    End Sub


    Private Sub frmFacturasProve_Deactivate(sender As Object, e As System.EventArgs) Handles Me.Deactivate
        scBuscarDetalles.Enabled = False
    End Sub

    Private Sub frmFacturasProve_Activated(sender As System.Object, e As System.EventArgs) Handles MyBase.Activated

        ' The list search box gets focus whenever the list page is shown, even when
        ' bNoActivatedForm makes the rest of this handler exit early.
        If NavigationMAIN IsNot Nothing AndAlso NavigationMAIN.SelectedPageIndex = 0 Then
            CtlBusquedasDoc1.scBuscar.Focus()
        End If


        If bNoActivatedForm = True Then Exit Sub
        scBuscarDetalles.Enabled = True
        ' An empty txtNumeroDoc means no document is loaded. In ALTAS mode with no supplier chosen
        ' yet, the supplier lookup is filled and opened so a supplier is picked first.
        If String.IsNullOrEmpty(txtNumeroDoc) Then 'Nuevo
            If CtlBarraMtoGestion1.ModoBarra = "ALTAS" Then
                If String.IsNullOrEmpty(slueNombre.Text) Then
                    objSlueGrid.CargarCliPro(slueViewNombre, slueNombre, "Proveedores", "numCdProveedor", False)
                    slueNombre.ShowPopup()
                End If
            End If

        Else
            ' In editing modes only the on-screen details and totals are redrawn, while in
            ' CONSULTAS mode CargarDocumento reloads the whole document.
            If CtlBarraMtoGestion1.ModoBarra <> "CONSULTAS" Then
                MostrarDetalles()
                MostrarTotales()
            Else
                If Not String.IsNullOrEmpty(txtNumeroDoc) Then CargarDocumento()
            End If
            NotificacionesBarra()  'Activa notificaciones en la toolbar
            txtNumero.Focus()
        End If

    End Sub

    Private Sub frmFacturasProve_Closed(sender As Object, e As System.EventArgs) Handles MyBase.Closed
        ' Once the form has closed, all its controls are released first and then the form itself.
        objFunciones.DisposeAll(Me)
        Me.Dispose()
    End Sub

    Private Sub frmFacturasProve_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' While bNoCerrar is True, closing is blocked by cancelling the event.
        e.Cancel = bNoCerrar
    End Sub


End Class
