Partial Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim BeveledButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim BeveledButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        Me.slueSubGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueGrupoRef = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewGrupoRef = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaAlta = New DevExpress.XtraEditors.DateEdit()
        Me.dtFechaActu = New DevExpress.XtraEditors.DateEdit()
        Me.txtRefFabricante = New DevExpress.XtraEditors.TextEdit()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdRegAnterior = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton15 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdRegSiguiente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAdjuntos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbConversa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStockReal = New DevExpress.XtraEditors.TextEdit()
        Me.txtRutaImagen = New DevExpress.XtraEditors.TextEdit()
        Me.PanelCabecera = New DevExpress.XtraEditors.PanelControl()
        Me.NavigationFrame1 = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlBuscarArticulos1 = New ctlBuscarArticulos()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.TabCabecera = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabArticulo = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl5 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelOtrosDatos = New DevExpress.XtraEditors.PanelControl()
        Me.chkGenerico = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoPasarOrdenCarga = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCoefUno = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoAplicarCoef = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCompraVenta = New DevExpress.XtraEditors.CheckEdit()
        Me.chkInactivo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoDispo = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSinDto = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConsumibles = New DevExpress.XtraEditors.CheckEdit()
        Me.chkRevision = New DevExpress.XtraEditors.CheckEdit()
        Me.chkConfirCantLaser = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSubAlquiler = New DevExpress.XtraEditors.CheckEdit()
        Me.chkObsoleto = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkBloqOrdenCarga = New DevExpress.XtraEditors.CheckEdit()
        Me.HtmlContentControl7 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelLote = New DevExpress.XtraEditors.PanelControl()
        Me.chkPack = New DevExpress.XtraEditors.CheckEdit()
        Me.chkLote = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIncluirPreArtiLote = New DevExpress.XtraEditors.CheckEdit()
        Me.slueLotes = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueLotesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkIncluirTodosPreLote = New DevExpress.XtraEditors.CheckEdit()
        Me.chkIncluirPreLote = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdLote = New DevExpress.XtraEditors.SimpleButton()
        Me.HtmlContentControl3 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelDatos = New DevExpress.XtraEditors.PanelControl()
        Me.txtBultosPalets = New DevExpress.XtraEditors.TextEdit()
        Me.txtAltoVol = New DevExpress.XtraEditors.TextEdit()
        Me.txtPeso = New DevExpress.XtraEditors.TextEdit()
        Me.txtVatios = New DevExpress.XtraEditors.TextEdit()
        Me.bccQR = New DevExpress.XtraEditors.BarCodeControl()
        Me.txtAnchoVol = New DevExpress.XtraEditors.TextEdit()
        Me.memCodigoQR = New DevExpress.XtraEditors.MemoEdit()
        Me.txtVolumen = New DevExpress.XtraEditors.TextEdit()
        Me.txtProfundoVol = New DevExpress.XtraEditors.TextEdit()
        Me.txtMinimoVenta = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelNotas = New DevExpress.XtraEditors.PanelControl()
        Me.cmdIACaracTecnicas = New DevExpress.XtraEditors.SimpleButton()
        Me.memInfoInteres = New DevExpress.XtraEditors.MemoEdit()
        Me.memCT = New DevExpress.XtraEditors.MemoEdit()
        Me.memEspecificaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.memNotas = New DevExpress.XtraEditors.MemoEdit()
        Me.HtmlContentControl2 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelClasi = New DevExpress.XtraEditors.PanelControl()
        Me.slueAlmacen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlmacen = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtMarca = New DevExpress.XtraEditors.TextEdit()
        Me.txtModelo = New DevExpress.XtraEditors.TextEdit()
        Me.slueProveedor = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewProveedor = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueTipoCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoCliente = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtUbicacion = New DevExpress.XtraEditors.TextEdit()
        Me.slueTipoIva = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewTipoIva = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cbrCtaCompras = New DevExpress.XtraEditors.TextEdit()
        Me.cbrCtaVentas = New DevExpress.XtraEditors.TextEdit()
        Me.slueAlias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewAlias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.sluePartEstad = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewPartEstad = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HtmlContentControl4 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelTarifas = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPVP = New DevExpress.XtraEditors.TextEdit()
        Me.txtCoste = New DevExpress.XtraEditors.TextEdit()
        Me.txtDtoTarifaCoste = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifaCoste = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifa4Ult = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifa1Ult = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifa3Ult = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifa2Ult = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifa4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtPVPUlt = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifa1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifa2 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTarifa3 = New DevExpress.XtraEditors.TextEdit()
        Me.TabMovimientos = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlMovimientos1 = New ctlMovimientos()
        Me.TabRentabilidad = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlRentabilidad1 = New ctlRentabilidad()
        Me.TabImagenes = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlGaleriaImagenes1 = New ctlGaleriaImagenes()
        Me.TabVisor = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.picImagenZoom = New DevExpress.XtraEditors.PictureEdit()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelRef = New DevExpress.XtraEditors.PanelControl()
        Me.cmdStock = New DevExpress.XtraEditors.SimpleButton()
        Me.ddOpciones = New DevExpress.XtraEditors.DropDownButton()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        Me.nbDuplicarDoc = New DevExpress.XtraBars.BarButtonItem()
        Me.nbInformes = New DevExpress.XtraBars.BarButtonItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.picImage = New DevExpress.XtraEditors.PictureEdit()
        Me.lblUltimaRef = New DevExpress.XtraEditors.LabelControl()
        Me.nbEvolucion = New DevExpress.XtraEditors.SimpleButton()
        Me.txtReferencia = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescripcion = New DevExpress.XtraEditors.TextEdit()
        Me.slueSubFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSubFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueFamilias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewFamilias = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblColorTipoEvento = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.CtlBarraMtoArticulos1 = New ctlBarraMtoGestion()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.slueSubGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubGrupoRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupoRef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewGrupoRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaActu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaActu.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefFabricante.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStockReal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRutaImagen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCabecera.SuspendLayout()
        CType(Me.NavigationFrame1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationFrame1.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.TabCabecera, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabCabecera.SuspendLayout()
        Me.TabArticulo.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.HtmlContentControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl5.SuspendLayout()
        CType(Me.PanelOtrosDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOtrosDatos.SuspendLayout()
        CType(Me.chkGenerico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoPasarOrdenCarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCoefUno.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoAplicarCoef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCompraVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkInactivo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoDispo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSinDto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConsumibles.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRevision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkConfirCantLaser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSubAlquiler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkObsoleto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBloqOrdenCarga.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl7.SuspendLayout()
        CType(Me.PanelLote, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLote.SuspendLayout()
        CType(Me.chkPack.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncluirPreArtiLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueLotes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueLotesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncluirTodosPreLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIncluirPreLote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl3.SuspendLayout()
        CType(Me.PanelDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDatos.SuspendLayout()
        CType(Me.txtBultosPalets.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltoVol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPeso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVatios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnchoVol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memCodigoQR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVolumen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProfundoVol.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinimoVenta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.PanelNotas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNotas.SuspendLayout()
        CType(Me.memInfoInteres.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memEspecificaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl2.SuspendLayout()
        CType(Me.PanelClasi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelClasi.SuspendLayout()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMarca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModelo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewProveedor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUbicacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewTipoIva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbrCtaCompras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbrCtaVentas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAlias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewAlias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sluePartEstad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewPartEstad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl4.SuspendLayout()
        CType(Me.PanelTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTarifas.SuspendLayout()
        CType(Me.txtPVP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoTarifaCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifaCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa4Ult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa1Ult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa3Ult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa2Ult.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPVPUlt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTarifa3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMovimientos.SuspendLayout()
        Me.TabRentabilidad.SuspendLayout()
        Me.TabImagenes.SuspendLayout()
        Me.TabVisor.SuspendLayout()
        CType(Me.picImagenZoom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelRef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelRef.SuspendLayout()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueSubFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSubFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueFamilias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'slueSubGrupoRef
        '
        Me.slueSubGrupoRef.EditValue = ""
        Me.slueSubGrupoRef.EnterMoveNextControl = True
        Me.slueSubGrupoRef.Location = New System.Drawing.Point(530, 74)
        Me.slueSubGrupoRef.Name = "slueSubGrupoRef"
        Me.slueSubGrupoRef.Properties.AccessibleName = "TEXTO"
        Me.slueSubGrupoRef.Properties.AdvancedModeOptions.Label = "SubGrupo Referencia:"
        Me.slueSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSubGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueSubGrupoRef.Properties.AutoHeight = False
        Me.slueSubGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown, "", 20, True, True, False, BeveledButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueSubGrupoRef.Properties.NullText = ""
        Me.slueSubGrupoRef.Properties.PopupView = Me.slueViewSubGrupoRef
        Me.slueSubGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSubGrupoRef.Size = New System.Drawing.Size(285, 36)
        Me.slueSubGrupoRef.TabIndex = 30
        Me.slueSubGrupoRef.Tag = "strCdSubGrupoRef"
        Me.slueSubGrupoRef.ToolTipTitle = "Código SubGrupo Referencia"
        '
        'slueViewSubGrupoRef
        '
        Me.slueViewSubGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubGrupoRef.Name = "slueViewSubGrupoRef"
        Me.slueViewSubGrupoRef.OptionsFind.FindDelay = 100
        Me.slueViewSubGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'slueGrupoRef
        '
        Me.slueGrupoRef.EditValue = ""
        Me.slueGrupoRef.EnterMoveNextControl = True
        Me.slueGrupoRef.Location = New System.Drawing.Point(530, 37)
        Me.slueGrupoRef.Name = "slueGrupoRef"
        Me.slueGrupoRef.Properties.AccessibleName = "TEXTO"
        Me.slueGrupoRef.Properties.AdvancedModeOptions.Label = "Grupo Referencia:"
        Me.slueGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueGrupoRef.Properties.AutoHeight = False
        Me.slueGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown, "", 20, True, True, False, BeveledButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueGrupoRef.Properties.NullText = ""
        Me.slueGrupoRef.Properties.PopupView = Me.slueViewGrupoRef
        Me.slueGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupoRef.Size = New System.Drawing.Size(285, 36)
        Me.slueGrupoRef.TabIndex = 29
        Me.slueGrupoRef.Tag = "strCdGrupoRef"
        Me.slueGrupoRef.ToolTipTitle = "Código Grupo Referencia"
        '
        'slueViewGrupoRef
        '
        Me.slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoRef.Name = "slueViewGrupoRef"
        Me.slueViewGrupoRef.OptionsFind.FindDelay = 100
        Me.slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(816, 37)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento:"
        Me.slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueEvento.Properties.Appearance.Options.UseFont = True
        Me.slueEvento.Properties.AutoHeight = False
        Me.slueEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueEvento.Properties.NullText = ""
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEvento.Size = New System.Drawing.Size(252, 36)
        Me.slueEvento.TabIndex = 2285
        Me.slueEvento.Tag = "nCdTipoEvento"
        Me.slueEvento.ToolTipTitle = "Tipo de Evento"
        '
        'slueEventoView
        '
        Me.slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoView.Name = "slueEventoView"
        Me.slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoView.OptionsView.ShowGroupPanel = False
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.EditValue = ""
        Me.dtFechaAlta.EnterMoveNextControl = True
        Me.dtFechaAlta.Location = New System.Drawing.Point(1069, 0)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Properties.AdvancedModeOptions.Label = "F. Alta:"
        Me.dtFechaAlta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAlta.Properties.AutoHeight = False
        Me.dtFechaAlta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtFechaAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtFechaAlta.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaAlta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaAlta.Properties.EditFormat.FormatString = ""
        Me.dtFechaAlta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaAlta.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaAlta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaAlta.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaAlta.TabIndex = 6
        Me.dtFechaAlta.Tag = "fecAlta"
        Me.dtFechaAlta.ToolTipTitle = "Fecha de Alta"
        '
        'dtFechaActu
        '
        Me.dtFechaActu.EditValue = ""
        Me.dtFechaActu.EnterMoveNextControl = True
        Me.dtFechaActu.Location = New System.Drawing.Point(1069, 37)
        Me.dtFechaActu.Name = "dtFechaActu"
        Me.dtFechaActu.Properties.AdvancedModeOptions.Label = "F. Inven.:"
        Me.dtFechaActu.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaActu.Properties.Appearance.Options.UseFont = True
        Me.dtFechaActu.Properties.AutoHeight = False
        Me.dtFechaActu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaActu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtFechaActu.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.dtFechaActu.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaActu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaActu.Properties.EditFormat.FormatString = ""
        Me.dtFechaActu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaActu.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaActu.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaActu.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaActu.TabIndex = 7
        Me.dtFechaActu.Tag = "fecUltActu"
        Me.dtFechaActu.ToolTipTitle = "Fecha de Actualización"
        '
        'txtRefFabricante
        '
        Me.txtRefFabricante.EditValue = ""
        Me.txtRefFabricante.EnterMoveNextControl = True
        Me.txtRefFabricante.Location = New System.Drawing.Point(816, 74)
        Me.txtRefFabricante.Name = "txtRefFabricante"
        Me.txtRefFabricante.Properties.AdvancedModeOptions.Label = "Ref. Proveedor:"
        Me.txtRefFabricante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefFabricante.Properties.Appearance.Options.UseFont = True
        Me.txtRefFabricante.Properties.AutoHeight = False
        Me.txtRefFabricante.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRefFabricante.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRefFabricante.Size = New System.Drawing.Size(252, 36)
        Me.txtRefFabricante.TabIndex = 3
        Me.txtRefFabricante.Tag = "strRefProve"
        Me.txtRefFabricante.ToolTipTitle = "Referencia Proveedor"
        '
        'TileNavPane2
        '
        Me.TileNavPane2.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Buttons.Add(Me.cmdRegAnterior)
        Me.TileNavPane2.Buttons.Add(Me.NavButton15)
        Me.TileNavPane2.Buttons.Add(Me.cmdRegSiguiente)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(1247, 9)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(628, 32)
        Me.TileNavPane2.TabIndex = 1703
        Me.TileNavPane2.Text = "1"
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdRegAnterior.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegAnterior.Appearance.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegAnterior.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegAnterior.AppearanceHovered.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegAnterior.AppearanceSelected.Options.UseFont = True
        Me.cmdRegAnterior.Caption = Nothing
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        '
        'NavButton15
        '
        Me.NavButton15.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton15.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton15.Appearance.Options.UseFont = True
        Me.NavButton15.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceDisabled.Options.UseFont = True
        Me.NavButton15.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceHovered.Options.UseFont = True
        Me.NavButton15.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceSelected.Options.UseFont = True
        Me.NavButton15.Caption = "ARTICULOS"
        Me.NavButton15.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.NavButton15.Name = "NavButton15"
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdRegSiguiente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.Appearance.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegSiguiente.AppearanceHovered.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegSiguiente.AppearanceSelected.Options.UseFont = True
        Me.cmdRegSiguiente.Caption = Nothing
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Name = "TileNavCategory4"
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl54)
        Me.PanelControl5.Controls.Add(Me.tnpBotonera)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        Me.PanelControl5.Controls.Add(Me.LabelControl4)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1908, 50)
        Me.PanelControl5.TabIndex = 2515
        '
        'LabelControl54
        '
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.LineVisible = True
        Me.LabelControl54.Location = New System.Drawing.Point(0, 44)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(1908, 6)
        Me.LabelControl54.TabIndex = 2554
        '
        'tnpBotonera
        '
        Me.tnpBotonera.AccessibleName = "TRANSPARENTE"
        Me.tnpBotonera.BackColor = System.Drawing.Color.Transparent
        Me.tnpBotonera.Buttons.Add(Me.aceBuscar)
        Me.tnpBotonera.Buttons.Add(Me.nbModoBarra)
        Me.tnpBotonera.Buttons.Add(Me.nbAdjuntos)
        Me.tnpBotonera.Buttons.Add(Me.nbConversa)
        Me.tnpBotonera.Buttons.Add(Me.nbIncidencias)
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory5"
        Me.tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(0, 9)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(1229, 32)
        Me.tnpBotonera.TabIndex = 2548
        Me.tnpBotonera.Text = "1"
        '
        'aceBuscar
        '
        Me.aceBuscar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.Appearance.Options.UseFont = True
        Me.aceBuscar.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.AppearanceDisabled.Options.UseFont = True
        Me.aceBuscar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.AppearanceHovered.Options.UseFont = True
        Me.aceBuscar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.AppearanceSelected.Options.UseFont = True
        Me.aceBuscar.Caption = "BUSCAR                "
        Me.aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceBuscar.Name = "aceBuscar"
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.Gold
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.Black
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'nbAdjuntos
        '
        Me.nbAdjuntos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.Appearance.Options.UseFont = True
        Me.nbAdjuntos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceDisabled.Options.UseFont = True
        Me.nbAdjuntos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceHovered.Options.UseFont = True
        Me.nbAdjuntos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceSelected.Options.UseFont = True
        Me.nbAdjuntos.Caption = "Adjuntos"
        Me.nbAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAdjuntos.Name = "nbAdjuntos"
        '
        'nbConversa
        '
        Me.nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbConversa.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.Appearance.Options.UseFont = True
        Me.nbConversa.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.AppearanceDisabled.Options.UseFont = True
        Me.nbConversa.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.AppearanceHovered.Options.UseFont = True
        Me.nbConversa.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.AppearanceSelected.Options.UseFont = True
        Me.nbConversa.Caption = "Conversaciones"
        Me.nbConversa.ImageOptions.SvgImage = CType(resources.GetObject("nbConversa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConversa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConversa.Name = "nbConversa"
        '
        'nbIncidencias
        '
        Me.nbIncidencias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.Appearance.Options.UseFont = True
        Me.nbIncidencias.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceDisabled.Options.UseFont = True
        Me.nbIncidencias.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceHovered.Options.UseFont = True
        Me.nbIncidencias.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceSelected.Options.UseFont = True
        Me.nbIncidencias.Caption = "Incidencias"
        Me.nbIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("nbIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub

End Class
