Partial Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAuxiliar))
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.Panelgrid = New DevExpress.XtraEditors.PanelControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.GridBAND1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.lblInfoGrupos = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelBarra = New DevExpress.XtraEditors.PanelControl()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceNuevo = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceValidar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceCancelar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceDuplicar = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceIncidencias = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceSeries = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceSeriesCli = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.aceSeriesPro = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.PanelTitulo = New DevExpress.XtraEditors.PanelControl()
        Me.cmdUsuarios = New DevExpress.XtraEditors.SimpleButton()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.lblNombreVentana = New DevExpress.XtraEditors.LabelControl()
        Me.cmdCheckListTipoEvento = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPlantillaTipoEvento = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControlDe2 = New DevExpress.XtraEditors.PanelControl()
        Me.txtPrecioTecnico = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlCajas = New DevExpress.XtraEditors.PanelControl()
        Me.txtCuentaCaja = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreCaja = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdCaja = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlCoef = New DevExpress.XtraEditors.PanelControl()
        Me.txtCoeficiente = New DevExpress.XtraEditors.TextEdit()
        Me.txtDiasCoef = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlAsistencias = New DevExpress.XtraEditors.PanelControl()
        Me.txtNombreAsitencias = New DevExpress.XtraEditors.TextEdit()
        Me.txtCdAsistencia = New DevExpress.XtraEditors.TextEdit()
        Me.chkBloquearDiasEvento = New DevExpress.XtraEditors.CheckEdit()
        Me.GCEtapasCRM = New DevExpress.XtraEditors.PanelControl()
        Me.txtIdCRM = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreGrupoCRM = New DevExpress.XtraEditors.TextEdit()
        Me.rgOpcionTamañoCRM = New DevExpress.XtraEditors.RadioGroup()
        Me.GroupControlPEGRSGR = New DevExpress.XtraEditors.PanelControl()
        Me.txtNombrePEGRSGR = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoPEGRSGR = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlContactos = New DevExpress.XtraEditors.PanelControl()
        Me.txtIDCto = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoCCCPCT = New DevExpress.XtraEditors.TextEdit()
        Me.txtCargo = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreCCCPCT = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumero = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlCategoria = New DevExpress.XtraEditors.PanelControl()
        Me.txtCategoria = New DevExpress.XtraEditors.TextEdit()
        Me.txtIDCategoria = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlSeries = New DevExpress.XtraEditors.PanelControl()
        Me.chkAlquiler = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDescriSeries = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoSeries = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlAlma = New DevExpress.XtraEditors.PanelControl()
        Me.txtCdAlmcenAlma = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreAlma = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlFamilias = New DevExpress.XtraEditors.PanelControl()
        Me.chkImagenSi = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoDtoP = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDtoVentas = New DevExpress.XtraEditors.TextEdit()
        Me.txtRutaImagen = New DevExpress.XtraEditors.TextEdit()
        Me.txtDtoCompras = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescriFamilia = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoFamilia = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlCentrosAD = New DevExpress.XtraEditors.PanelControl()
        Me.txtIdFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtCdClienteFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtNotasFE = New DevExpress.XtraEditors.MemoEdit()
        Me.cboTipoRolFE = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtProvinciaFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacionFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtContactoFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtPaisFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPosFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtNumeroFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtDomicilioFE = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmailFE = New DevExpress.XtraEditors.TextEdit()
        Me.GCCategoriasAyto = New DevExpress.XtraEditors.PanelControl()
        Me.txtCategoriaAyto = New DevExpress.XtraEditors.TextEdit()
        Me.GCAgrupacionCódigosBarras = New DevExpress.XtraEditors.PanelControl()
        Me.txtDescriAgrupaCodBarras = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodAgrupaCodBarras = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlSubFamilias = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStMaxSF = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl81 = New DevExpress.XtraEditors.LabelControl()
        Me.txtStMinSF = New DevExpress.XtraEditors.TextEdit()
        Me.chkAvisarSTMin = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me.txtObservaSubFam = New DevExpress.XtraEditors.TextEdit()
        Me.chkImagenSiSF = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoDtoPP = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.txtRutaImagenSF = New DevExpress.XtraEditors.TextEdit()
        Me.txtDtoVentasSF = New DevExpress.XtraEditors.TextEdit()
        Me.txtDtoComprasSF = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescriSubFamilia = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoSubFamilia = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlAR = New DevExpress.XtraEditors.PanelControl()
        Me.txtReferenciaAlias = New DevExpress.XtraEditors.TextEdit()
        Me.txtAlias = New DevExpress.XtraEditors.TextEdit()
        Me.txtIDAlias = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlSubCuentas = New DevExpress.XtraEditors.PanelControl()
        Me.chkControlGastos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoEditar = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDescriGrupoSubCta = New DevExpress.XtraEditors.TextEdit()
        Me.txtGrupoSubCta = New DevExpress.XtraEditors.TextEdit()
        Me.txtEpigrafeSubCta = New DevExpress.XtraEditors.TextEdit()
        Me.txtTituloSubCta = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoSubCta = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlFPNo = New DevExpress.XtraEditors.PanelControl()
        Me.txtAImporte = New DevExpress.XtraEditors.TextEdit()
        Me.txtDeImporte = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoFPNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoFPNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreFPNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtFormaPagoNo = New DevExpress.XtraEditors.TextEdit()
        Me.txtIDFPNo = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlFP = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl93 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNotasFP = New DevExpress.XtraEditors.TextEdit()
        Me.chkNoVto = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMaxGC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMinGC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPorGC = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtInterVto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txt1Vto = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNVto = New DevExpress.XtraEditors.TextEdit()
        Me.txtNomFp = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoFP = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlCP = New DevExpress.XtraEditors.PanelControl()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoP = New DevExpress.XtraEditors.TextEdit()
        Me.txtID = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlAP = New DevExpress.XtraEditors.PanelControl()
        Me.slueProveedorHisto = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueProveedorHistoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtpFecEntrada = New DevExpress.XtraEditors.DateEdit()
        Me.txtCosteNeto = New DevExpress.XtraEditors.TextEdit()
        Me.txtPorDto = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrecioCoste = New DevExpress.XtraEditors.TextEdit()
        Me.txtRefeAP = New DevExpress.XtraEditors.TextEdit()
        Me.txtIDAP = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlEventos = New DevExpress.XtraEditors.PanelControl()
        Me.slueSeriePreTipoEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewSerie = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.chkObligados = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl125 = New DevExpress.XtraEditors.LabelControl()
        Me.slueUsuarioEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtLugarEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombreEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtGastosFijos = New DevExpress.XtraEditors.TextEdit()
        Me.txtTipoEvento = New DevExpress.XtraEditors.TextEdit()
        Me.txtCdEvento = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlTI = New DevExpress.XtraEditors.PanelControl()
        Me.txtTpcRe = New DevExpress.XtraEditors.TextEdit()
        Me.txtTpcIva = New DevExpress.XtraEditors.TextEdit()
        Me.strDescripcionTI = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodigoTI = New DevExpress.XtraEditors.TextEdit()
        Me.GroupControlRevisiones = New DevExpress.XtraEditors.PanelControl()
        Me.txtDescriRevision = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdRevision = New DevExpress.XtraEditors.TextEdit()
        Me.PanelEstratCom = New DevExpress.XtraEditors.PanelControl()
        Me.txtGrupoEstratCom = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdGrupoEstratCom = New DevExpress.XtraEditors.TextEdit()
        Me.GCPaquetes = New DevExpress.XtraEditors.PanelControl()
        Me.txtPaqueteCab = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPaqueteCab = New DevExpress.XtraEditors.TextEdit()
        Me.GCPaquetesGrupo = New DevExpress.XtraEditors.PanelControl()
        Me.cboTipoGrupo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtCodPaqueteGrupo = New DevExpress.XtraEditors.TextEdit()
        Me.txtPaqueteGrupo = New DevExpress.XtraEditors.TextEdit()
        Me.PCCierreGatosMes = New DevExpress.XtraEditors.PanelControl()
        Me.txtGrupoCierreGatosMes = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl136 = New DevExpress.XtraEditors.LabelControl()
        Me.PCCGrupoPagosHR = New DevExpress.XtraEditors.PanelControl()
        Me.txtGrupoPagosHR = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdGrupoPagosHR = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelGruposUsuarios = New DevExpress.XtraEditors.PanelControl()
        Me.txtIdGrupoUsuarioDescri = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdGrupoUsuario = New DevExpress.XtraEditors.TextEdit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.Panelgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panelgrid.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBarra.SuspendLayout()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelTitulo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTitulo.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlDe2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlDe2.SuspendLayout()
        CType(Me.txtPrecioTecnico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlCajas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlCajas.SuspendLayout()
        CType(Me.txtCuentaCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdCaja.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlCoef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlCoef.SuspendLayout()
        CType(Me.txtCoeficiente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDiasCoef.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlAsistencias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlAsistencias.SuspendLayout()
        CType(Me.txtNombreAsitencias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCdAsistencia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkBloquearDiasEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCEtapasCRM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCEtapasCRM.SuspendLayout()
        CType(Me.txtIdCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreGrupoCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgOpcionTamañoCRM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlPEGRSGR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlPEGRSGR.SuspendLayout()
        CType(Me.txtNombrePEGRSGR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoPEGRSGR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlContactos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlContactos.SuspendLayout()
        CType(Me.txtIDCto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoCCCPCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCargo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreCCCPCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumero.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlCategoria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlCategoria.SuspendLayout()
        CType(Me.txtCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDCategoria.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlSeries.SuspendLayout()
        CType(Me.chkAlquiler.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriSeries.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSeries.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlAlma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlAlma.SuspendLayout()
        CType(Me.txtCdAlmcenAlma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreAlma.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlFamilias.SuspendLayout()
        CType(Me.chkImagenSi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoDtoP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoVentas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRutaImagen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoCompras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlCentrosAD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlCentrosAD.SuspendLayout()
        CType(Me.txtIdFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCdClienteFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotasFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoRolFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvinciaFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacionFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContactoFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaisFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPosFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumeroFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilioFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailFE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCCategoriasAyto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCCategoriasAyto.SuspendLayout()
        CType(Me.txtCategoriaAyto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCAgrupacionCódigosBarras, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCAgrupacionCódigosBarras.SuspendLayout()
        CType(Me.txtDescriAgrupaCodBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodAgrupaCodBarras.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlSubFamilias, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlSubFamilias.SuspendLayout()
        CType(Me.txtStMaxSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStMinSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAvisarSTMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObservaSubFam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImagenSiSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoDtoPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRutaImagenSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoVentasSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDtoComprasSF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriSubFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSubFamilia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlAR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlAR.SuspendLayout()
        CType(Me.txtReferenciaAlias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAlias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDAlias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlSubCuentas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlSubCuentas.SuspendLayout()
        CType(Me.chkControlGastos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoEditar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescriGrupoSubCta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrupoSubCta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEpigrafeSubCta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTituloSubCta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoSubCta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlFPNo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlFPNo.SuspendLayout()
        CType(Me.txtAImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoFPNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoFPNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreFPNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFormaPagoNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDFPNo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlFP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlFP.SuspendLayout()
        CType(Me.txtNotasFP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoVto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaxGC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinGC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorGC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInterVto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt1Vto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNVto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomFp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoFP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlCP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlCP.SuspendLayout()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlAP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlAP.SuspendLayout()
        CType(Me.slueProveedorHisto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueProveedorHistoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecEntrada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpFecEntrada.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCosteNeto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorDto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrecioCoste.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefeAP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIDAP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlEventos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlEventos.SuspendLayout()
        CType(Me.slueSeriePreTipoEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkObligados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLugarEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGastosFijos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTipoEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCdEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlTI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlTI.SuspendLayout()
        CType(Me.txtTpcRe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTpcIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.strDescripcionTI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigoTI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControlRevisiones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlRevisiones.SuspendLayout()
        CType(Me.txtDescriRevision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdRevision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelEstratCom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEstratCom.SuspendLayout()
        CType(Me.txtGrupoEstratCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdGrupoEstratCom.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCPaquetes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCPaquetes.SuspendLayout()
        CType(Me.txtPaqueteCab.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPaqueteCab.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GCPaquetesGrupo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GCPaquetesGrupo.SuspendLayout()
        CType(Me.cboTipoGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPaqueteGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaqueteGrupo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCierreGatosMes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PCCierreGatosMes.SuspendLayout()
        CType(Me.txtGrupoCierreGatosMes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PCCGrupoPagosHR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PCCGrupoPagosHR.SuspendLayout()
        CType(Me.txtGrupoPagosHR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdGrupoPagosHR.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelGruposUsuarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGruposUsuarios.SuspendLayout()
        CType(Me.txtIdGrupoUsuarioDescri.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdGrupoUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.Panelgrid)
        Me.PanelControl1.Controls.Add(Me.PanelBarra)
        Me.PanelControl1.Controls.Add(Me.PanelTitulo)
        Me.PanelControl1.Controls.Add(Me.GroupControlDe2)
        Me.PanelControl1.Controls.Add(Me.GroupControlCajas)
        Me.PanelControl1.Controls.Add(Me.GroupControlCoef)
        Me.PanelControl1.Controls.Add(Me.GroupControlAsistencias)
        Me.PanelControl1.Controls.Add(Me.GCEtapasCRM)
        Me.PanelControl1.Controls.Add(Me.GroupControlPEGRSGR)
        Me.PanelControl1.Controls.Add(Me.GroupControlContactos)
        Me.PanelControl1.Controls.Add(Me.GroupControlCategoria)
        Me.PanelControl1.Controls.Add(Me.GroupControlSeries)
        Me.PanelControl1.Controls.Add(Me.GroupControlAlma)
        Me.PanelControl1.Controls.Add(Me.GroupControlFamilias)
        Me.PanelControl1.Controls.Add(Me.GroupControlCentrosAD)
        Me.PanelControl1.Controls.Add(Me.GCCategoriasAyto)
        Me.PanelControl1.Controls.Add(Me.GCAgrupacionCódigosBarras)
        Me.PanelControl1.Controls.Add(Me.GroupControlSubFamilias)
        Me.PanelControl1.Controls.Add(Me.GroupControlAR)
        Me.PanelControl1.Controls.Add(Me.GroupControlSubCuentas)
        Me.PanelControl1.Controls.Add(Me.GroupControlFPNo)
        Me.PanelControl1.Controls.Add(Me.GroupControlFP)
        Me.PanelControl1.Controls.Add(Me.GroupControlCP)
        Me.PanelControl1.Controls.Add(Me.GroupControlAP)
        Me.PanelControl1.Controls.Add(Me.GroupControlEventos)
        Me.PanelControl1.Controls.Add(Me.GroupControlTI)
        Me.PanelControl1.Controls.Add(Me.GroupControlRevisiones)
        Me.PanelControl1.Controls.Add(Me.PanelEstratCom)
        Me.PanelControl1.Controls.Add(Me.GCPaquetes)
        Me.PanelControl1.Controls.Add(Me.GCPaquetesGrupo)
        Me.PanelControl1.Controls.Add(Me.PCCierreGatosMes)
        Me.PanelControl1.Controls.Add(Me.PCCGrupoPagosHR)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.PanelGruposUsuarios)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1317, 740)
        Me.PanelControl1.TabIndex = 1
        '
        'Panelgrid
        '
        Me.Panelgrid.Controls.Add(Me.GridControl)
        Me.Panelgrid.Controls.Add(Me.lblInfoGrupos)
        Me.Panelgrid.Controls.Add(Me.LabelControl4)
        Me.Panelgrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panelgrid.Location = New System.Drawing.Point(174, 87)
        Me.Panelgrid.Name = "Panelgrid"
        Me.Panelgrid.Size = New System.Drawing.Size(1126, 651)
        Me.Panelgrid.TabIndex = 1755
        '
        'GridControl
        '
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.Location = New System.Drawing.Point(2, 27)
        Me.GridControl.MainView = Me.BandedGridView1
        Me.GridControl.Name = "GridControl"
        Me.GridControl.Size = New System.Drawing.Size(1122, 607)
        Me.GridControl.TabIndex = 163
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.BandedGridView1})
        '
        'BandedGridView1
        '
        Me.BandedGridView1.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.BandedGridView1.Appearance.Preview.Image = CType(resources.GetObject("BandedGridView1.Appearance.Preview.Image"), System.Drawing.Image)
        Me.BandedGridView1.Appearance.Preview.Options.UseImage = True
        Me.BandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBAND1})
        Me.BandedGridView1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BandedGridView1.GridControl = Me.GridControl
        Me.BandedGridView1.Name = "BandedGridView1"
        Me.BandedGridView1.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.BandedGridView1.OptionsFind.FindDelay = 100
        Me.BandedGridView1.OptionsView.ShowGroupPanel = False
        '
        'GridBAND1
        '
        Me.GridBAND1.Name = "GridBAND1"
        Me.GridBAND1.VisibleIndex = 0
        '
        'lblInfoGrupos
        '
        Me.lblInfoGrupos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoGrupos.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoGrupos.Appearance.Options.UseFont = True
        Me.lblInfoGrupos.Appearance.Options.UseForeColor = True
        Me.lblInfoGrupos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoGrupos.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfoGrupos.Location = New System.Drawing.Point(2, 2)
        Me.lblInfoGrupos.Name = "lblInfoGrupos"
        Me.lblInfoGrupos.Size = New System.Drawing.Size(1122, 25)
        Me.lblInfoGrupos.TabIndex = 2245
        Me.lblInfoGrupos.Text = "* Debe Configurar los Formatos de Impresión para que la Opción No Imprimir Funcion" &
    "e"
        Me.lblInfoGrupos.Visible = False
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(2, 634)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1122, 15)
        Me.LabelControl4.TabIndex = 2246
        '
        'PanelBarra
        '
        Me.PanelBarra.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBarra.Controls.Add(Me.AccordionControl1)
        Me.PanelBarra.Cursor = System.Windows.Forms.Cursors.Default
        Me.PanelBarra.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelBarra.Location = New System.Drawing.Point(2, 87)
        Me.PanelBarra.Name = "PanelBarra"
        Me.PanelBarra.Size = New System.Drawing.Size(172, 651)
        Me.PanelBarra.TabIndex = 1758
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceNuevo, Me.aceValidar, Me.aceCancelar, Me.aceDuplicar, Me.aceIncidencias, Me.aceSeries})
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 180
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Hidden
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(172, 651)
        Me.AccordionControl1.TabIndex = 1722
        '
        'aceNuevo
        '
        Me.aceNuevo.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceNuevo.Appearance.Default.Options.UseFont = True
        Me.aceNuevo.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceNuevo.Appearance.Disabled.Options.UseFont = True
        Me.aceNuevo.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceNuevo.Appearance.Hovered.Options.UseFont = True
        Me.aceNuevo.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceNuevo.Appearance.Normal.Options.UseFont = True
        Me.aceNuevo.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceNuevo.Appearance.Pressed.Options.UseFont = True
        Me.aceNuevo.ImageOptions.SvgImage = CType(resources.GetObject("aceNuevo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceNuevo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceNuevo.Name = "aceNuevo"
        Me.aceNuevo.Text = "Nuevo"
        '
        'aceValidar
        '
        Me.aceValidar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceValidar.Appearance.Default.Options.UseFont = True
        Me.aceValidar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceValidar.Appearance.Disabled.Options.UseFont = True
        Me.aceValidar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceValidar.Appearance.Hovered.Options.UseFont = True
        Me.aceValidar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceValidar.Appearance.Normal.Options.UseFont = True
        Me.aceValidar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceValidar.Appearance.Pressed.Options.UseFont = True
        Me.aceValidar.ImageOptions.SvgImage = CType(resources.GetObject("aceValidar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceValidar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceValidar.Name = "aceValidar"
        Me.aceValidar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceValidar.Text = "Validar"
        Me.aceValidar.Visible = False
        '
        'aceCancelar
        '
        Me.aceCancelar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCancelar.Appearance.Default.Options.UseFont = True
        Me.aceCancelar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCancelar.Appearance.Disabled.Options.UseFont = True
        Me.aceCancelar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCancelar.Appearance.Hovered.Options.UseFont = True
        Me.aceCancelar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCancelar.Appearance.Normal.Options.UseFont = True
        Me.aceCancelar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceCancelar.Appearance.Pressed.Options.UseFont = True
        Me.aceCancelar.ImageOptions.SvgImage = CType(resources.GetObject("aceCancelar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceCancelar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceCancelar.Name = "aceCancelar"
        Me.aceCancelar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceCancelar.Text = "Cancelar"
        Me.aceCancelar.Visible = False
        '
        'aceDuplicar
        '
        Me.aceDuplicar.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceDuplicar.Appearance.Default.Options.UseFont = True
        Me.aceDuplicar.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceDuplicar.Appearance.Disabled.Options.UseFont = True
        Me.aceDuplicar.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceDuplicar.Appearance.Hovered.Options.UseFont = True
        Me.aceDuplicar.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceDuplicar.Appearance.Normal.Options.UseFont = True
        Me.aceDuplicar.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceDuplicar.Appearance.Pressed.Options.UseFont = True
        Me.aceDuplicar.ImageOptions.SvgImage = CType(resources.GetObject("aceDuplicar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceDuplicar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceDuplicar.Name = "aceDuplicar"
        Me.aceDuplicar.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceDuplicar.Text = "Duplicar"
        Me.aceDuplicar.Visible = False
        '
        'aceIncidencias
        '
        Me.aceIncidencias.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceIncidencias.Appearance.Default.Options.UseFont = True
        Me.aceIncidencias.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceIncidencias.Appearance.Disabled.Options.UseFont = True
        Me.aceIncidencias.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceIncidencias.Appearance.Hovered.Options.UseFont = True
        Me.aceIncidencias.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceIncidencias.Appearance.Normal.Options.UseFont = True
        Me.aceIncidencias.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceIncidencias.Appearance.Pressed.Options.UseFont = True
        Me.aceIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("aceIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceIncidencias.Name = "aceIncidencias"
        Me.aceIncidencias.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceIncidencias.Text = "Incidencias"
        Me.aceIncidencias.Visible = False
        '
        'aceSeries
        '
        Me.aceSeries.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceSeries.Appearance.Default.Options.UseFont = True
        Me.aceSeries.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceSeries.Appearance.Disabled.Options.UseFont = True
        Me.aceSeries.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceSeries.Appearance.Hovered.Options.UseFont = True
        Me.aceSeries.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceSeries.Appearance.Normal.Options.UseFont = True
        Me.aceSeries.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.aceSeries.Appearance.Pressed.Options.UseFont = True
        Me.aceSeries.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceSeriesCli, Me.aceSeriesPro})
        Me.aceSeries.Expanded = True
        Me.aceSeries.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceSeries.Name = "aceSeries"
        Me.aceSeries.Text = "SERIES"
        Me.aceSeries.Visible = False
        '
        'aceSeriesCli
        '
        Me.aceSeriesCli.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSeriesCli.Appearance.Default.Options.UseFont = True
        Me.aceSeriesCli.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSeriesCli.Appearance.Disabled.Options.UseFont = True
        Me.aceSeriesCli.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSeriesCli.Appearance.Hovered.Options.UseFont = True
        Me.aceSeriesCli.Appearance.Normal.BackColor = System.Drawing.Color.Gold
        Me.aceSeriesCli.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSeriesCli.Appearance.Normal.ForeColor = System.Drawing.Color.Black
        Me.aceSeriesCli.Appearance.Normal.Options.UseBackColor = True
        Me.aceSeriesCli.Appearance.Normal.Options.UseFont = True
        Me.aceSeriesCli.Appearance.Normal.Options.UseForeColor = True
        Me.aceSeriesCli.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSeriesCli.Appearance.Pressed.Options.UseFont = True
        Me.aceSeriesCli.ImageOptions.SvgImage = CType(resources.GetObject("aceSeriesCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceSeriesCli.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceSeriesCli.Name = "aceSeriesCli"
        Me.aceSeriesCli.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceSeriesCli.Text = "Clientes"
        '
        'aceSeriesPro
        '
        Me.aceSeriesPro.Appearance.Default.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSeriesPro.Appearance.Default.Options.UseFont = True
        Me.aceSeriesPro.Appearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSeriesPro.Appearance.Disabled.Options.UseFont = True
        Me.aceSeriesPro.Appearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSeriesPro.Appearance.Hovered.Options.UseFont = True
        Me.aceSeriesPro.Appearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSeriesPro.Appearance.Normal.Options.UseFont = True
        Me.aceSeriesPro.Appearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceSeriesPro.Appearance.Pressed.Options.UseFont = True
        Me.aceSeriesPro.ImageOptions.SvgImage = CType(resources.GetObject("aceSeriesPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceSeriesPro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceSeriesPro.Name = "aceSeriesPro"
        Me.aceSeriesPro.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        Me.aceSeriesPro.Text = "Proveedores"
        '
        'PanelTitulo
        '
        Me.PanelTitulo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelTitulo.Controls.Add(Me.cmdUsuarios)
        Me.PanelTitulo.Controls.Add(Me.HtmlContentControl6)
        Me.PanelTitulo.Controls.Add(Me.cmdCheckListTipoEvento)
        Me.PanelTitulo.Controls.Add(Me.cmdPlantillaTipoEvento)
        Me.PanelTitulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTitulo.Location = New System.Drawing.Point(2, 2)
        Me.PanelTitulo.Name = "PanelTitulo"
        Me.PanelTitulo.Size = New System.Drawing.Size(1298, 85)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
