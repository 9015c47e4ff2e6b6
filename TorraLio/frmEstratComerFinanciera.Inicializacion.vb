' Sets up a financial commercial-strategy form whose data depends on a chosen year. Load binds a
' search box to each of seven grids, wraps six grid views in clsEventosBANDEDGRID, and sets the
' year spinner to the current year. The flag bPrimeraVez decides which handler reloads the data.
' While it is False, the next Activated runs the full reload and sets it True. After that, only a
' four-character year edit reloads, and it pushes the new year into CtlEstrategiaComercial1 first.
Imports Funciones

Partial Public Class frmEstratComerFinanciera
    Inherits DevExpress.XtraEditors.XtraForm

    Public WithEvents scCliPend As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scBuscarGarantia As DevExpress.XtraEditors.SearchControl
    Public WithEvents scProPend As DevExpress.XtraEditors.SearchControl
    Public WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Public WithEvents scTasas As DevExpress.XtraEditors.SearchControl

    ''' <summary>
    ''' Each grid gets its own search helper instance, so the seven bindings do not share state.
    ''' </summary>
    Dim clsControlscBuscar As New clsBuscarGridSearchControl
    Dim clsControlscCliPend As New clsBuscarGridSearchControl
    Dim clsControlscProPend As New clsBuscarGridSearchControl
    Dim clsControlscBuscarGarantia As New clsBuscarGridSearchControl
    Dim clsControlscTasas As New clsBuscarGridSearchControl
    Dim clsControlscPrincipales As New clsBuscarGridSearchControl
    Dim clsControlscActivos As New clsBuscarGridSearchControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmEstratComerFinanciera_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        clsControlscBuscar.VincularControlBuscar(grdLineas, grdLineasView, Name, scBuscar, False)
        clsControlscCliPend.VincularControlBuscar(grdCliPend, grdCliPendView, Name, scCliPend, False)
        clsControlscProPend.VincularControlBuscar(grdProPend, grdProPendView, Name, scProPend, False)
        clsControlscBuscarGarantia.VincularControlBuscar(grdGarantias, grdGarantiasView, Name, scBuscarGarantia, False)
        clsControlscTasas.VincularControlBuscar(grdTasas, grdTasasView, Name, scTasas, False)
        clsControlscPrincipales.VincularControlBuscar(grdPrincipal, grdPrincipalView, Name, scPrincipales, False)
        clsControlscActivos.VincularControlBuscar(grdActivos, grdActivosView, Name, scActivos, False)

        objFunciones.InicializaForm(Me, "")
        objSlueGrid.CargarGruposCierreGastosMensuales(slueGruposView, slueGrupos)
        objSlueGrid.CargarGruposCierreGastosMensuales(slueActivosView, slueActivos)

        ' Each assignment overwrites the field, so afterwards it holds only the grdActivosView
        ' wrapper. grdPrincipalView is not wrapped here.
        clsColorearRejilla = New clsEventosBANDEDGRID(grdLineasView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdCliPendView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdProPendView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdGarantiasView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdTasasView, False)
        clsColorearRejilla = New clsEventosBANDEDGRID(grdActivosView, False)

        ' Setting the year raises seAño_EditValueChanged, which reloads nothing unless bPrimeraVez
        ' is already True.
        seAño.EditValue = Year(Now)
        ' The control is initialised before it receives the year.
        CtlEstrategiaComercial1.IniciaEstrategiaComercial()
        CtlEstrategiaComercial1.sAñoElegido = seAño.EditValue

        cboTipoGarantia.Properties.Items.Add("Garantía")
        cboTipoGarantia.Properties.Items.Add("Otros")
        cboTipoGarantia.Text = "Garantía"
    End Sub

    ''' <summary>
    ''' Reloads every grid for the newly chosen year.
    ''' </summary>
    Private Sub seAño_EditValueChanged(sender As Object, e As EventArgs) Handles seAño.EditValueChanged
        If bPrimeraVez Then
            ' Skips incomplete years: "202" is ignored, while "2024" reloads.
            If Len(seAño.Text) = 4 Then
                ' The control must receive the year before its loaders run, or they would use the
                ' previous year.
                CtlEstrategiaComercial1.sAñoElegido = seAño.EditValue
                CtlEstrategiaComercial1.CargarResumen()
                CargarRejillaCierreGastos()
                CtlEstrategiaComercial1.CargarRejillaEstrategia()
                CtlEstrategiaComercial1.TabPanel()
                CtlEstrategiaComercial1.RefrescarRepre()
                FacturaV()
                CargarGarantias()
                FacturaC()
                CargarTasas()
                CargarRejillaActivos()
                CargarRejillaPrincipal()
                CargarExcel()

                bPrimeraVez = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The first activation does the full load once, and later activations do nothing.
    ''' </summary>
    Private Sub frmEstratComerFinanciera_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Not bPrimeraVez Then
            CtlEstrategiaComercial1.CargarRejillaEstrategia()
            CtlEstrategiaComercial1.TabPanel()
            CtlEstrategiaComercial1.RefrescarRepre()
            CargarRejillaCierreGastos()
            FacturaV()
            CargarGarantias()
            FacturaC()
            CargarTasas()
            CargarRejillaActivos()
            CargarRejillaPrincipal()
            CargarExcel()
            ' Setting the flag stops later activations from reloading and lets year edits reload
            ' instead.
            bPrimeraVez = True
        End If
    End Sub
End Class
