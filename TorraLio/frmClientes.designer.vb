Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.cmdautoFac = New DevExpress.XtraEditors.SimpleButton()
        Me.DropDownButton1 = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu2 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.btnEliminarCli = New DevExpress.XtraBars.BarButtonItem()
        Me.btnRenumerarCli = New DevExpress.XtraBars.BarButtonItem()
        Me.btnFusionarCli = New DevExpress.XtraBars.BarButtonItem()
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
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl5 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelDatosFiscales = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.slueBancoCobro = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBancoCobroView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtInfoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtMovil = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.HtmlContentControl8 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelNotas = New DevExpress.XtraEditors.PanelControl()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.CtlGraficoRef1 = New ctlGraficoRef()
        Me.memUltvisita = New DevExpress.XtraEditors.MemoEdit()
        Me.memConfidencial = New DevExpress.XtraEditors.MemoEdit()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelClasifica = New DevExpress.XtraEditors.PanelControl()
        Me.txtPortes = New DevExpress.XtraEditors.TextEdit()
        Me.slueFormaPago = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFormaPago = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTransportista = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTransportista = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueRepresentante = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewRepresentante = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTipoCli = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoCli = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewGrupos = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueClasi = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewClasi = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtWeb = New DevExpress.XtraEditors.TextEdit()
        Me.HtmlContentControl7 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelConta = New DevExpress.XtraEditors.PanelControl()
        Me.slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cboRegiIva = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCtaContable = New DevExpress.XtraEditors.TextEdit()
        Me.chkNoModelo347 = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPorRetencion = New DevExpress.XtraEditors.TextEdit()
        Me.chkMonoIva = New DevExpress.XtraEditors.CheckEdit()
        Me.txtPorRecFin = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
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
        Me.HtmlContentControl4 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelOtrosDatos = New DevExpress.XtraEditors.PanelControl()
        Me.chkInactivo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBloqueado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSoloContado = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSinCoef = New DevExpress.XtraEditors.CheckEdit()
        Me.chkB2B = New DevExpress.XtraEditors.CheckEdit()
        Me.cboMesNcobro = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtDiasCobro1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiasCobro2 = New DevExpress.XtraEditors.TextEdit()
        Me.cboTipoFacturacion = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtRefProve = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifa = New DevExpress.XtraEditors.TextEdit()
        Me.HtmlContentControl3 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelDescuentos = New DevExpress.XtraEditors.PanelControl()
        Me.btnCondiEspDto = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtGastosGen2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDtoComercial = New DevExpress.XtraEditors.TextEdit()
        Me.txtGastosGen1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.chkDtoFamilia = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGastosGen = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDtoSubFamilia = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDtoPP = New DevExpress.XtraEditors.TextEdit()
        Me.chkCondiEspPre = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConEspDes = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.TabMovimientos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlMovimientos1 = New ctlMovimientos()
        Me.TabDocumentos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlDocumentosII1 = New ctlDocumentosII()
        Me.TabTesoreria = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlVencimientosII1 = New ctlVencimientosII()
        Me.TabContratos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlContratos1 = New ctlContratos()
        Me.TabRentabilidad = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlRentabilidad1 = New ctlRentabilidad()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBarraMto = New ctlBarraMtoGestion()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.nbInfoPendientes = New DevExpress.XtraEditors.SimpleButton()
        Me.dtFechaAlta = New DevExpress.XtraEditors.DateEdit()
        Me.btnContactos = New DevExpress.XtraEditors.SimpleButton()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.txtContacto = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomComercial = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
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
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMAIN.SuspendLayout()
        Me.TabInfo.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.HtmlContentControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl5.SuspendLayout()
        CType(Me.PanelDatosFiscales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatosFiscales.SuspendLayout()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBancoCobroView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl8.SuspendLayout()
        CType(Me.PanelNotas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNotas.SuspendLayout()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memUltvisita.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memConfidencial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.PanelClasifica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelClasifica.SuspendLayout()
        CType(Me.txtPortes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTransportista.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTransportista, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueRepresentante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewRepresentante, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoCli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoCli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueClasi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewClasi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl7.SuspendLayout()
        CType(Me.PanelConta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelConta.SuspendLayout()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRegiIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaContable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoModelo347.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRetencion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMonoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorRecFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.HtmlContentControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl4.SuspendLayout()
        CType(Me.PanelOtrosDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOtrosDatos.SuspendLayout()
        CType(Me.chkInactivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBloqueado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoloContado.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSinCoef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkB2B.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoFacturacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefProve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl3.SuspendLayout()
        CType(Me.PanelDescuentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDescuentos.SuspendLayout()
        CType(Me.txtGastosGen2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoComercial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGastosGen1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDtoFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGastosGen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDtoSubFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCondiEspPre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConEspDes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMovimientos.SuspendLayout()
        Me.TabDocumentos.SuspendLayout()
        Me.TabTesoreria.SuspendLayout()
        Me.TabContratos.SuspendLayout()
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
        Me.SuspendLayout()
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
        Me.NavigationMAIN.Size = New System.Drawing.Size(1898, 883)
        Me.NavigationMAIN.TabIndex = 0
        Me.NavigationMAIN.Text = "NavigationFrame1"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 50
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 100
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Controls.Add(Me.cmdautoFac)
        Me.NavigationPage1.Controls.Add(Me.DropDownButton1)
        Me.NavigationPage1.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1898, 883)
        '
        'cmdautoFac
        '
        Me.cmdautoFac.Location = New System.Drawing.Point(834, 62)
        Me.cmdautoFac.Name = "cmdautoFac"
        Me.cmdautoFac.Size = New System.Drawing.Size(131, 32)
        Me.cmdautoFac.TabIndex = 2587
        Me.cmdautoFac.Text = "Auto Facturación"
        Me.cmdautoFac.Visible = False
        '
        'DropDownButton1
        '
        Me.DropDownButton1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.DropDownButton1.Appearance.Options.UseFont = True
        Me.DropDownButton1.DropDownControl = Me.PopupMenu2
        Me.DropDownButton1.ImageOptions.SvgImage = CType(resources.GetObject("DropDownButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.DropDownButton1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.DropDownButton1.Location = New System.Drawing.Point(1730, 58)
        Me.DropDownButton1.Name = "DropDownButton1"
        Me.DropDownButton1.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.DropDownButton1.Size = New System.Drawing.Size(141, 36)
        Me.DropDownButton1.TabIndex = 2586
        Me.DropDownButton1.Text = "Herramientas"
        '
        'PopupMenu2
        '
        Me.PopupMenu2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnEliminarCli), New DevExpress.XtraBars.LinkPersistInfo(Me.btnRenumerarCli), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFusionarCli), New DevExpress.XtraBars.LinkPersistInfo(Me.nbInformes), New DevExpress.XtraBars.LinkPersistInfo(Me.btnVerificacion)})
        Me.PopupMenu2.Manager = Me.BarManager1
        Me.PopupMenu2.Name = "PopupMenu2"
        '
        'btnEliminarCli
        '
        Me.btnEliminarCli.Caption = "Eliminar Clientes"
        Me.btnEliminarCli.Id = 33
        Me.btnEliminarCli.ImageOptions.SvgImage = CType(resources.GetObject("btnEliminarCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEliminarCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnEliminarCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnEliminarCli.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEliminarCli.Name = "btnEliminarCli"
        '
        'btnRenumerarCli
        '
        Me.btnRenumerarCli.Caption = "Renumerar Clientes"
        Me.btnRenumerarCli.Id = 34
        Me.btnRenumerarCli.ImageOptions.SvgImage = CType(resources.GetObject("btnRenumerarCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRenumerarCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnRenumerarCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnRenumerarCli.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRenumerarCli.Name = "btnRenumerarCli"
        '
        'btnFusionarCli
        '
        Me.btnFusionarCli.Caption = "Fusionar Clientes"
        Me.btnFusionarCli.Id = 35
        Me.btnFusionarCli.ImageOptions.SvgImage = CType(resources.GetObject("btnFusionarCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFusionarCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFusionarCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnFusionarCli.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFusionarCli.Name = "btnFusionarCli"
        '
        'nbInformes
        '
        Me.nbInformes.Caption = "Informes y Listados de Clientes"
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
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 903)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1928, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 903)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1928, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 903)
        '
        'CtlBusquedas1
        '
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1898, 883)
        Me.CtlBusquedas1.TabIndex = 0
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Controls.Add(Me.TabMAIN)
        Me.NavigationPage2.Controls.Add(Me.PanelControl6)
        Me.NavigationPage2.Controls.Add(Me.PanelControl5)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1898, 883)
        '
        'TabMAIN
        '
        Me.TabMAIN.Controls.Add(Me.TabInfo)
        Me.TabMAIN.Controls.Add(Me.TabMovimientos)
        Me.TabMAIN.Controls.Add(Me.TabDocumentos)
        Me.TabMAIN.Controls.Add(Me.TabTesoreria)
        Me.TabMAIN.Controls.Add(Me.TabContratos)
        Me.TabMAIN.Controls.Add(Me.TabRentabilidad)
        Me.TabMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMAIN.Location = New System.Drawing.Point(0, 195)
        Me.TabMAIN.Name = "TabMAIN"
        Me.TabMAIN.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.Text
        Me.TabMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabInfo, Me.TabMovimientos, Me.TabDocumentos, Me.TabTesoreria, Me.TabContratos, Me.TabRentabilidad})
        Me.TabMAIN.RegularSize = New System.Drawing.Size(1898, 688)
        Me.TabMAIN.SelectedPage = Me.TabInfo
        Me.TabMAIN.Size = New System.Drawing.Size(1898, 688)
        Me.TabMAIN.TabIndex = 2588
        Me.TabMAIN.Text = "TabPane2"
        '
        'TabInfo
        '
        Me.TabInfo.Caption = "+ Información"
        Me.TabInfo.Controls.Add(Me.PanelControl1)
        Me.TabInfo.ImageOptions.SvgImage = CType(resources.GetObject("TabInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabInfo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabInfo.Name = "TabInfo"
        Me.TabInfo.Size = New System.Drawing.Size(1898, 647)
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl5)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl8)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl1)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl7)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl2)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl4)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl3)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1898, 647)
        Me.PanelControl1.TabIndex = 2637
        '
        'HtmlContentControl5
        '
        Me.HtmlContentControl5.Controls.Add(Me.PanelDatosFiscales)
        Me.HtmlContentControl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl5.HtmlTemplate.Styles = resources.GetString("HtmlContentControl5.HtmlTemplate.Styles")
        Me.HtmlContentControl5.HtmlTemplate.Template = resources.GetString("HtmlContentControl5.HtmlTemplate.Template")
        Me.HtmlContentControl5.Location = New System.Drawing.Point(3, 3)
        Me.HtmlContentControl5.Name = "HtmlContentControl5"
        Me.HtmlContentControl5.Size = New System.Drawing.Size(527, 371)
        Me.HtmlContentControl5.TabIndex = 2630
        '
        'PanelDatosFiscales
        '
        Me.PanelDatosFiscales.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatosFiscales.Controls.Add(Me.LabelControl8)
        Me.PanelDatosFiscales.Controls.Add(Me.txtDomicilio)
        Me.PanelDatosFiscales.Controls.Add(Me.txtPoblacion)
        Me.PanelDatosFiscales.Controls.Add(Me.txtProvincia)
        Me.PanelDatosFiscales.Controls.Add(Me.txtCodPos)
        Me.PanelDatosFiscales.Controls.Add(Me.txtPais)
        Me.PanelDatosFiscales.Controls.Add(Me.txtFax)
        Me.PanelDatosFiscales.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelDatosFiscales.Controls.Add(Me.slueDomiEnvio)
        Me.PanelDatosFiscales.Controls.Add(Me.txtTel)
        Me.PanelDatosFiscales.Controls.Add(Me.slueBancoCobro)
        Me.PanelDatosFiscales.Controls.Add(Me.txtInfoBanco)
        Me.PanelDatosFiscales.Controls.Add(Me.slueIdBanco)
        Me.PanelDatosFiscales.Controls.Add(Me.txtMovil)
        Me.PanelDatosFiscales.Controls.Add(Me.txtEmail)
        Me.PanelDatosFiscales.Location = New System.Drawing.Point(11, 27)
        Me.PanelDatosFiscales.Name = "PanelDatosFiscales"
        Me.PanelDatosFiscales.Size = New System.Drawing.Size(505, 332)
        Me.PanelDatosFiscales.TabIndex = 2472
        '
        'LabelControl8
        '
        Me.LabelControl8.AccessibleName = "COLORSKIN"
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(0, 296)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(505, 36)
        Me.LabelControl8.TabIndex = 2626
        '
        'txtDomicilio
        '
        Me.txtDomicilio.EditValue = ""
        Me.txtDomicilio.EnterMoveNextControl = True
        Me.txtDomicilio.Location = New System.Drawing.Point(0, 0)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio:"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDomicilio.Size = New System.Drawing.Size(505, 36)
        Me.txtDomicilio.TabIndex = 2584
        Me.txtDomicilio.Tag = "strDomici"
        Me.txtDomicilio.ToolTipTitle = "Domicilio"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.EditValue = ""
        Me.txtPoblacion.EnterMoveNextControl = True
        Me.txtPoblacion.Location = New System.Drawing.Point(95, 37)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoblacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoblacion.Size = New System.Drawing.Size(410, 36)
        Me.txtPoblacion.TabIndex = 2586
        Me.txtPoblacion.Tag = "strPoblaci"
        Me.txtPoblacion.ToolTipTitle = "Población"
        '
        'txtProvincia
        '
        Me.txtProvincia.EditValue = ""
        Me.txtProvincia.EnterMoveNextControl = True
        Me.txtProvincia.Location = New System.Drawing.Point(0, 74)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvincia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvincia.Size = New System.Drawing.Size(386, 36)
        Me.txtProvincia.TabIndex = 2587
        Me.txtProvincia.Tag = "strProvinc"
        Me.txtProvincia.ToolTipTitle = "Provincia"
        '
        'txtCodPos
        '
        Me.txtCodPos.EditValue = ""
        Me.txtCodPos.EnterMoveNextControl = True
        Me.txtCodPos.Location = New System.Drawing.Point(0, 37)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodPos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodPos.Size = New System.Drawing.Size(94, 36)
        Me.txtCodPos.TabIndex = 2585
        Me.txtCodPos.Tag = "strCodPos"
        Me.txtCodPos.ToolTipTitle = "Código Postal"
        '
        'txtPais
        '
        Me.txtPais.EditValue = ""
        Me.txtPais.EnterMoveNextControl = True
        Me.txtPais.Location = New System.Drawing.Point(387, 74)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.AdvancedModeOptions.Label = "País:"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPais.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPais.Size = New System.Drawing.Size(118, 36)
        Me.txtPais.TabIndex = 2588
        Me.txtPais.Tag = "strPais"
        Me.txtPais.ToolTipTitle = "País"
        '
        'txtFax
        '
        Me.txtFax.EditValue = ""
        Me.txtFax.EnterMoveNextControl = True
        Me.txtFax.Location = New System.Drawing.Point(337, 259)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.AdvancedModeOptions.Label = "Móvil 2:"
        Me.txtFax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Properties.Appearance.Options.UseFont = True
        Me.txtFax.Properties.AutoHeight = False
        Me.txtFax.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtFax.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFax.Size = New System.Drawing.Size(168, 36)
        Me.txtFax.TabIndex = 2594
        Me.txtFax.Tag = "strFax"
        Me.txtFax.ToolTipTitle = "Fax"
        '
        'txtInfoDomicilio
        '
        Me.txtInfoDomicilio.EditValue = ""
        Me.txtInfoDomicilio.Enabled = False
        Me.txtInfoDomicilio.EnterMoveNextControl = True
        Me.txtInfoDomicilio.Location = New System.Drawing.Point(0, 148)
        Me.txtInfoDomicilio.Name = "txtInfoDomicilio"
        Me.txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoDomicilio.Properties.AccessibleName = ""
        Me.txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio Envío:"
        Me.txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtInfoDomicilio.Properties.AutoHeight = False
        Me.txtInfoDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(474, 36)
        Me.txtInfoDomicilio.TabIndex = 2618
        Me.txtInfoDomicilio.Tag = ""
        Me.txtInfoDomicilio.ToolTipTitle = "Domicilio"
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(0, 148)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", 20, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Size = New System.Drawing.Size(505, 36)
        Me.slueDomiEnvio.TabIndex = 2617
        Me.slueDomiEnvio.Tag = "numCdDomiEnvio"
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        '
        'slueViewDomicilio
        '
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(0, 259)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AdvancedModeOptions.Label = "Teléfono:"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTel.Size = New System.Drawing.Size(168, 36)
        Me.txtTel.TabIndex = 2592
        Me.txtTel.Tag = "strTelefo"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'slueBancoCobro
        '
        Me.slueBancoCobro.EditValue = ""
        Me.slueBancoCobro.EnterMoveNextControl = True
        Me.slueBancoCobro.Location = New System.Drawing.Point(0, 111)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
