Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.DropDownButton1 = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnEliminarCli = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFusionarCli = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRenumerarCli = New DevExpress.XtraBars.BarButtonItem()
        Me.nbInformes = New DevExpress.XtraBars.BarButtonItem()
        Me.btnVerificacion = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.CtlBusquedas1 = New ctlBusquedas()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.TabMAIN = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabInfo = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl7 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelConta = New DevExpress.XtraEditors.PanelControl()
        Me.txtCtaIrpf = New DevExpress.XtraEditors.TextEdit()
        Me.slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboRegiIva = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtPorIrpf = New DevExpress.XtraEditors.TextEdit()
        Me.txtCtaContable = New DevExpress.XtraEditors.TextEdit()
        Me.chkMonoIva = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPorRecFin = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlContentControl4 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelOtrosDatos = New DevExpress.XtraEditors.PanelControl()
        Me.chkEmpresa = New DevExpress.XtraEditors.CheckEdit()
        Me.chkInactivo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBloqueado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSoloContado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAcreedor = New DevExpress.XtraEditors.CheckEdit()
        Me.cboMesNcobro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDiasCobro1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiasCobro2 = New DevExpress.XtraEditors.TextEdit()
        Me.cboTipoFacturacion = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtRefProve = New DevExpress.XtraEditors.TextEdit()
        Me.HtmlContentControl5 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelDatosFiscales = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtMovil = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.slueBancoCobro = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoCobroView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtInfoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelClasifica = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormaPago = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueRepresentante = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRepresentante = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtWeb = New DevExpress.XtraEditors.TextEdit()
        Me.HtmlContentControl2 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelFormatos = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.slueFormatoPre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoPre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoPed = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoPed = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFormatoAlb = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormatoAlb = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSeriePre = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSeriePre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerieFac = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerieFac = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSeriePed = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSeriePed = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueSerieAlb = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerieAlb = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HtmlContentControl3 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelDescuentos = New DevExpress.XtraEditors.PanelControl()
        Me.btnCondiEspDto = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDtoComercial = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.chkDtoFamilia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDtoSubFamilia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCondiEspPre = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConEspDes = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlContentControl8 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelNotas = New DevExpress.XtraEditors.PanelControl()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl9 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelMarcas = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAceptarMarca = New DevExpress.XtraEditors.SimpleButton()
        Me.grdMarcas = New DevExpress.XtraGrid.GridControl()
        Me.grdMarcasView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdMarcasBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.cmdMarcas = New DevExpress.XtraEditors.SimpleButton()
        Me.txtMarca = New DevExpress.XtraEditors.TextEdit()
        Me.txtSector = New DevExpress.XtraEditors.TextEdit()
        Me.CtlGraficoRef1 = New ctlGraficoRef()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.memUltvisita = New DevExpress.XtraEditors.MemoEdit()
        Me.TabMovimientos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlMovimientos1 = New ctlMovimientos()
        Me.TabDocumentos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlDocumentosII1 = New ctlDocumentosII()
        Me.TabTesoreria = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlVencimientosII1 = New ctlVencimientosII()
        Me.TabRentabilidad = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlRentabilidad1 = New ctlRentabilidad()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBarraMto = New ctlBarraMtoGestion()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.ddOpciones = New DevExpress.XtraEditors.DropDownButton()
        Me.nbInfoPendientes = New DevExpress.XtraEditors.SimpleButton()
        Me.dtFechaAlta = New DevExpress.XtraEditors.DateEdit()
        Me.btnContactos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.txtContacto = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomComercial = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAdjuntos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbConversa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbSaldoPend = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdRegAnterior = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton15 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdRegSiguiente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory5 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMAIN.SuspendLayout()
        Me.TabInfo.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.HtmlContentControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl7.SuspendLayout()
        CType(Me.PanelConta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelConta.SuspendLayout()
        CType(Me.txtCtaIrpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegiIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorIrpf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaContable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRecFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl4.SuspendLayout()
        CType(Me.PanelOtrosDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOtrosDatos.SuspendLayout()
        CType(Me.chkEmpresa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInactivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBloqueado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoloContado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAcreedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoFacturacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefProve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl5.SuspendLayout()
        CType(Me.PanelDatosFiscales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatosFiscales.SuspendLayout()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobroView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.PanelClasifica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelClasifica.SuspendLayout()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl2.SuspendLayout()
        CType(Me.PanelFormatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelFormatos.SuspendLayout()
        CType(Me.slueFormatoPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoPre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoPed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoPed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormatoAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormatoAlb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSeriePre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSeriePre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieFac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerieFac, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSeriePed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSeriePed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSerieAlb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerieAlb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl3.SuspendLayout()
        CType(Me.PanelDescuentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDescuentos.SuspendLayout()
        CType(Me.txtDtoComercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDtoFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDtoSubFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCondiEspPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConEspDes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl8.SuspendLayout()
        CType(Me.PanelNotas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNotas.SuspendLayout()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.HtmlContentControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl9.SuspendLayout()
        CType(Me.PanelMarcas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMarcas.SuspendLayout()
        CType(Me.grdMarcas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdMarcasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memUltvisita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMovimientos.SuspendLayout()
        Me.TabDocumentos.SuspendLayout()
        Me.TabTesoreria.SuspendLayout()
        Me.TabRentabilidad.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomComercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 919)
        Me.LabelControl2.TabIndex = 2551
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1913, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 919)
        Me.LabelControl1.TabIndex = 2552
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(0, 919)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1928, 20)
        Me.LabelControl5.TabIndex = 2553
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage1)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage2)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(15, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage1
        Me.NavigationMAIN.Size = New System.Drawing.Size(1898, 919)
        Me.NavigationMAIN.TabIndex = 2554
        Me.NavigationMAIN.Text = "NavigationFrame1"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 50
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 100
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Controls.Add(Me.DropDownButton1)
        Me.NavigationPage1.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1898, 919)
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.DropDownButton1.Appearance.Options.UseFont = True
        Me.DropDownButton1.DropDownControl = Me.PopupMenu1
        Me.DropDownButton1.ImageOptions.SvgImage = CType(resources.GetObject("DropDownButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.DropDownButton1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.DropDownButton1.Location = New System.Drawing.Point(1730, 58)
        Me.DropDownButton1.Name = "DropDownButton1"
        Me.DropDownButton1.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.DropDownButton1.Size = New System.Drawing.Size(141, 36)
        Me.DropDownButton1.TabIndex = 2587
        Me.DropDownButton1.Text = "Herramientas"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnEliminarCli), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFusionarCli), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRenumerarCli), New DevExpress.XtraBars.LinkPersistInfo(Me.nbInformes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnVerificacion)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'btnEliminarCli
        '
        Me.btnEliminarCli.Caption = "Eliminar Proveedores"
        Me.btnEliminarCli.Id = 33
        Me.btnEliminarCli.ImageOptions.SvgImage = CType(resources.GetObject("btnEliminarCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEliminarCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnEliminarCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnEliminarCli.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEliminarCli.Name = "btnEliminarCli"
        '
        'btnFusionarCli
        '
        Me.btnFusionarCli.Caption = "Fusionar Proveedores"
        Me.btnFusionarCli.Id = 35
        Me.btnFusionarCli.ImageOptions.SvgImage = CType(resources.GetObject("btnFusionarCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFusionarCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFusionarCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnFusionarCli.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFusionarCli.Name = "btnFusionarCli"
        '
        'btnRenumerarCli
        '
        Me.btnRenumerarCli.Caption = "Renumerar Proveedores"
        Me.btnRenumerarCli.Id = 34
        Me.btnRenumerarCli.ImageOptions.SvgImage = CType(resources.GetObject("btnRenumerarCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRenumerarCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRenumerarCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnRenumerarCli.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRenumerarCli.Name = "btnRenumerarCli"
        '
        'nbInformes
        '
        Me.nbInformes.Caption = "Informes y Listados de Proveedores"
        Me.nbInformes.Id = 29
        Me.nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInformes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbInformes.ItemAppearance.Normal.Options.UseFont = True
        Me.nbInformes.Name = "nbInformes"
        '
        'btnVerificacion
        '
        Me.btnVerificacion.Caption = "Verificación de los Datos Fiscales y del Banco"
        Me.btnVerificacion.Id = 36
        Me.btnVerificacion.ImageOptions.SvgImage = CType(resources.GetObject("btnVerificacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnVerificacion.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnVerificacion.ItemAppearance.Normal.Options.UseFont = True
        Me.btnVerificacion.Name = "btnVerificacion"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.nbInformes, Me.btnEliminarCli, Me.btnRenumerarCli, Me.btnFusionarCli, Me.btnVerificacion})
        Me.BarManager1.MaxItemId = 37
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(1928, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 939)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1928, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 939)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1928, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 939)
        '
        'CtlBusquedas1
        '
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1898, 919)
        Me.CtlBusquedas1.TabIndex = 0
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Controls.Add(Me.TabMAIN)
        Me.NavigationPage2.Controls.Add(Me.PanelControl6)
        Me.NavigationPage2.Controls.Add(Me.PanelControl5)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1898, 919)
        '
        'TabMAIN
        '
        Me.TabMAIN.Controls.Add(Me.TabInfo)
        Me.TabMAIN.Controls.Add(Me.TabMovimientos)
        Me.TabMAIN.Controls.Add(Me.TabDocumentos)
        Me.TabMAIN.Controls.Add(Me.TabTesoreria)
        Me.TabMAIN.Controls.Add(Me.TabRentabilidad)
        Me.TabMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMAIN.Location = New System.Drawing.Point(0, 195)
        Me.TabMAIN.Name = "TabMAIN"
        Me.TabMAIN.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabInfo, Me.TabMovimientos, Me.TabDocumentos, Me.TabTesoreria, Me.TabRentabilidad})
        Me.TabMAIN.RegularSize = New System.Drawing.Size(1898, 724)
        Me.TabMAIN.SelectedPage = Me.TabInfo
        Me.TabMAIN.Size = New System.Drawing.Size(1898, 724)
        Me.TabMAIN.TabIndex = 2594
        Me.TabMAIN.Text = "TabPane2"
        '
        'TabInfo
        '
        Me.TabInfo.Caption = "+ Información"
        Me.TabInfo.Controls.Add(Me.PanelControl2)
        Me.TabInfo.ImageOptions.SvgImage = CType(resources.GetObject("TabInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabInfo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabInfo.Name = "TabInfo"
        Me.TabInfo.Size = New System.Drawing.Size(1898, 683)
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl7)
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl4)
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl5)
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl1)
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl2)
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl3)
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl8)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1898, 683)
        Me.PanelControl2.TabIndex = 2637
        '
        'HtmlContentControl7
        '
        Me.HtmlContentControl7.Controls.Add(Me.PanelConta)
        Me.HtmlContentControl7.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl7.HtmlTemplate.Styles = resources.GetString("HtmlContentControl7.HtmlTemplate.Styles")
        Me.HtmlContentControl7.HtmlTemplate.Template = resources.GetString("HtmlContentControl7.HtmlTemplate.Template")
        Me.HtmlContentControl7.Location = New System.Drawing.Point(1621, 3)
        Me.HtmlContentControl7.Name = "HtmlContentControl7"
        Me.HtmlContentControl7.Size = New System.Drawing.Size(266, 371)
        Me.HtmlContentControl7.TabIndex = 2642
        Me.HtmlContentControl7.TabStop = False
        '
        'PanelConta
        '
        Me.PanelConta.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelConta.Controls.Add(Me.txtCtaIrpf)
        Me.PanelConta.Controls.Add(Me.slueTipoIva)
        Me.PanelConta.Controls.Add(Me.cboRegiIva)
        Me.PanelConta.Controls.Add(Me.txtPorIrpf)
        Me.PanelConta.Controls.Add(Me.txtCtaContable)
        Me.PanelConta.Controls.Add(Me.chkMonoIva)
        Me.PanelConta.Controls.Add(Me.txtPorRecFin)
        Me.PanelConta.Controls.Add(Me.LabelControl10)
        Me.PanelConta.Location = New System.Drawing.Point(11, 27)
        Me.PanelConta.Name = "PanelConta"
        Me.PanelConta.Size = New System.Drawing.Size(244, 332)
        Me.PanelConta.TabIndex = 2472
        '
        'txtCtaIrpf
        '
        Me.txtCtaIrpf.EditValue = ""
        Me.txtCtaIrpf.Location = New System.Drawing.Point(74, 111)
        Me.txtCtaIrpf.Name = "txtCtaIrpf"
        Me.txtCtaIrpf.Properties.AdvancedModeOptions.Label = "Cuenta Contable IRPF:"
        Me.txtCtaIrpf.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaIrpf.Properties.Appearance.Options.UseFont = True
        Me.txtCtaIrpf.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIrpf.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIrpf.Properties.AutoHeight = False
        Me.txtCtaIrpf.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaIrpf.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCtaIrpf.Size = New System.Drawing.Size(170, 36)
        Me.txtCtaIrpf.TabIndex = 2606
        Me.txtCtaIrpf.Tag = "strCtaIrpf"
        '
        'slueTipoIva
        '
        Me.slueTipoIva.EditValue = ""
        Me.slueTipoIva.EnterMoveNextControl = True
        Me.slueTipoIva.Location = New System.Drawing.Point(0, 0)
        Me.slueTipoIva.Name = "slueTipoIva"
        Me.slueTipoIva.Properties.AdvancedModeOptions.Label = "Tipo de IVA:"
        Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
        Me.slueTipoIva.Properties.AutoHeight = False
        Me.slueTipoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIva.Properties.NullText = ""
        Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
        Me.slueTipoIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoIva.Size = New System.Drawing.Size(244, 36)
        Me.slueTipoIva.TabIndex = 50
        Me.slueTipoIva.Tag = "numTipoIva"
        Me.slueTipoIva.ToolTipTitle = "Código Tipo de IVA"
        '
        'slueViewTipoIva
        '
        Me.slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIva.Name = "slueViewTipoIva"
        Me.slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIva.OptionsView.ShowGroupPanel = False
        '
        'cboRegiIva
        '
        Me.cboRegiIva.EditValue = ""
        Me.cboRegiIva.Location = New System.Drawing.Point(0, 37)
        Me.cboRegiIva.Name = "cboRegiIva"
        Me.cboRegiIva.Properties.AdvancedModeOptions.Label = "Régimen:"
        Me.cboRegiIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRegiIva.Properties.Appearance.Options.UseFont = True
        Me.cboRegiIva.Properties.AutoHeight = False
        Me.cboRegiIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboRegiIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIva.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboRegiIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboRegiIva.Size = New System.Drawing.Size(244, 36)
        Me.cboRegiIva.TabIndex = 52
        Me.cboRegiIva.Tag = "strRegiIva"
        Me.cboRegiIva.ToolTipTitle = "Mes de no Pago"
        '
        'txtPorIrpf
        '
        Me.txtPorIrpf.EditValue = ""
        Me.txtPorIrpf.EnterMoveNextControl = True
        Me.txtPorIrpf.Location = New System.Drawing.Point(0, 111)
        Me.txtPorIrpf.Name = "txtPorIrpf"
        Me.txtPorIrpf.Properties.AccessibleName = "Porcentaje"
        Me.txtPorIrpf.Properties.AdvancedModeOptions.Label = "% IRPF:"
        Me.txtPorIrpf.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorIrpf.Properties.Appearance.Options.UseFont = True
        Me.txtPorIrpf.Properties.AutoHeight = False
        Me.txtPorIrpf.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorIrpf.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorIrpf.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorIrpf.Properties.Mask.BeepOnError = True
        Me.txtPorIrpf.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorIrpf.Properties.MaskSettings.Set("mask", "p")
        Me.txtPorIrpf.Properties.NullText = "0"
        Me.txtPorIrpf.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorIrpf.Properties.ValidateOnEnterKey = True
        Me.txtPorIrpf.Size = New System.Drawing.Size(73, 36)
        Me.txtPorIrpf.TabIndex = 2609
        Me.txtPorIrpf.Tag = "numIrpf"
        Me.txtPorIrpf.ToolTipTitle = "Porcentaje de IRPF"
        '
        'txtCtaContable
        '
        Me.txtCtaContable.EditValue = ""
        Me.txtCtaContable.Enabled = False
        Me.txtCtaContable.EnterMoveNextControl = True
        Me.txtCtaContable.Location = New System.Drawing.Point(0, 74)
        Me.txtCtaContable.Name = "txtCtaContable"
        Me.txtCtaContable.Properties.AdvancedModeOptions.Label = "Cuenta Contable:"
        Me.txtCtaContable.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaContable.Properties.Appearance.Options.UseFont = True
        Me.txtCtaContable.Properties.AutoHeight = False
        Me.txtCtaContable.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaContable.Properties.ReadOnly = True
        Me.txtCtaContable.Size = New System.Drawing.Size(244, 36)
        Me.txtCtaContable.TabIndex = 357
        Me.txtCtaContable.Tag = "strCtaContable"
        Me.txtCtaContable.ToolTipTitle = "Cuenta Contable"
        '
        'chkMonoIva
        '
        Me.chkMonoIva.EnterMoveNextControl = True
        Me.chkMonoIva.Location = New System.Drawing.Point(0, 184)
        Me.chkMonoIva.Name = "chkMonoIva"
        Me.chkMonoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMonoIva.Properties.Appearance.Options.UseFont = True
        Me.chkMonoIva.Properties.Appearance.Options.UseTextOptions = True
        Me.chkMonoIva.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkMonoIva.Properties.AutoHeight = False
        Me.chkMonoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkMonoIva.Properties.Caption = "Utilizar el Tipo de IVA del Proveedor"
        Me.chkMonoIva.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkMonoIva.Size = New System.Drawing.Size(244, 25)
        Me.chkMonoIva.TabIndex = 51
        Me.chkMonoIva.Tag = "bolMonoIva"
        Me.chkMonoIva.ToolTipTitle = "Utilizar el Tipo de IVA del Proveedor"
        '
        'txtPorRecFin
        '
        Me.txtPorRecFin.EditValue = ""
        Me.txtPorRecFin.EnterMoveNextControl = True
        Me.txtPorRecFin.Location = New System.Drawing.Point(0, 148)
        Me.txtPorRecFin.Name = "txtPorRecFin"
        Me.txtPorRecFin.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRecFin.Properties.AdvancedModeOptions.Label = "% Recargo Financiero:"
        Me.txtPorRecFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorRecFin.Properties.Appearance.Options.UseFont = True
        Me.txtPorRecFin.Properties.AutoHeight = False
        Me.txtPorRecFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorRecFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRecFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRecFin.Properties.Mask.BeepOnError = True
        Me.txtPorRecFin.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorRecFin.Properties.MaskSettings.Set("mask", "p")
        Me.txtPorRecFin.Properties.NullText = "0"
        Me.txtPorRecFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorRecFin.Properties.ValidateOnEnterKey = True
        Me.txtPorRecFin.Size = New System.Drawing.Size(244, 36)
        Me.txtPorRecFin.TabIndex = 77
        Me.txtPorRecFin.Tag = "numPorRecFin"
        Me.txtPorRecFin.ToolTipTitle = "Porcentaje Recargo Financiero"
        '
        'LabelControl10
        '
        Me.LabelControl10.AccessibleName = "COLORSKIN"
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Location = New System.Drawing.Point(0, 206)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(244, 126)
        Me.LabelControl10.TabIndex = 2610
        '
        'HtmlContentControl4
        '
        Me.HtmlContentControl4.Controls.Add(Me.PanelOtrosDatos)
        Me.HtmlContentControl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl4.HtmlTemplate.Styles = resources.GetString("HtmlContentControl4.HtmlTemplate.Styles")
        Me.HtmlContentControl4.HtmlTemplate.Template = resources.GetString("HtmlContentControl4.HtmlTemplate.Template")
        Me.HtmlContentControl4.Location = New System.Drawing.Point(1419, 3)
        Me.HtmlContentControl4.Name = "HtmlContentControl4"
        Me.HtmlContentControl4.Size = New System.Drawing.Size(196, 371)
        Me.HtmlContentControl4.TabIndex = 2641
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub

End Class
