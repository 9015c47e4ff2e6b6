Partial Class frmConfiguracionRibbon
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguracionRibbon))
        CType(Me.BarSubItem3, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnEstrategiaComercial), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCierreGastosMes)})
        Me.BarSubItem3.Name = "BarSubItem3"
        '
        'btnEstrategiaComercial
        '
        Me.btnEstrategiaComercial.Caption = "Estrategia Comercial"
        Me.btnEstrategiaComercial.Id = 296
        Me.btnEstrategiaComercial.ImageOptions.SvgImage = CType(resources.GetObject("btnEstrategiaComercial.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEstrategiaComercial.Name = "btnEstrategiaComercial"
        '
        'btnCierreGastosMes
        '
        Me.btnCierreGastosMes.Caption = "Estrategia Financiera"
        Me.btnCierreGastosMes.Id = 295
        Me.btnCierreGastosMes.ImageOptions.SvgImage = CType(resources.GetObject("btnCierreGastosMes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCierreGastosMes.Name = "btnCierreGastosMes"
        '
        'btnEventosPOrdiasOper
        '
        Me.btnEventosPOrdiasOper.Caption = "Eventos por Días (Operarios)"
        Me.btnEventosPOrdiasOper.Id = 300
        Me.btnEventosPOrdiasOper.ImageOptions.SvgImage = CType(resources.GetObject("btnEventosPOrdiasOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEventosPOrdiasOper.Name = "btnEventosPOrdiasOper"
        '
        'btnCalenGeral
        '
        Me.btnCalenGeral.Caption = "Calendario General"
        Me.btnCalenGeral.Id = 301
        Me.btnCalenGeral.ImageOptions.SvgImage = CType(resources.GetObject("btnCalenGeral.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCalenGeral.Name = "btnCalenGeral"
        '
        'bbActualizarAhora
        '
        Me.bbActualizarAhora.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bbActualizarAhora.Caption = "Buscar Actualizaciones"
        Me.bbActualizarAhora.Id = 311
        Me.bbActualizarAhora.ImageOptions.SvgImage = CType(resources.GetObject("bbActualizarAhora.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbActualizarAhora.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbActualizarAhora.ItemAppearance.Normal.Options.UseFont = True
        Me.bbActualizarAhora.Name = "bbActualizarAhora"
        '
        'bsInformes
        '
        Me.bsInformes.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bsInformes.Caption = "Informes"
        Me.bsInformes.Id = 312
        Me.bsInformes.ImageOptions.SvgImage = CType(resources.GetObject("bsInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bsInformes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bsInformes.ItemAppearance.Normal.Options.UseFont = True
        Me.bsInformes.ItemInMenuAppearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.bsInformes.ItemInMenuAppearance.Disabled.Options.UseFont = True
        Me.bsInformes.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.bsInformes.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.bsInformes.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.bsInformes.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.bsInformes.ItemInMenuAppearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.bsInformes.ItemInMenuAppearance.Pressed.Options.UseFont = True
        Me.bsInformes.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbDiseñadorInformes), New DevExpress.XtraBars.LinkPersistInfo(Me.bbImportarInf), New DevExpress.XtraBars.LinkPersistInfo(Me.bbExportarInf), New DevExpress.XtraBars.LinkPersistInfo(Me.bbEliminarInf)})
        Me.bsInformes.Name = "bsInformes"
        Me.bsInformes.ShowMenuCaption = True
        Me.bsInformes.ShowNavigationHeader = DevExpress.Utils.DefaultBoolean.[True]
        '
        'bbDiseñadorInformes
        '
        Me.bbDiseñadorInformes.Caption = "Diseñador de Informes"
        Me.bbDiseñadorInformes.Id = 313
        Me.bbDiseñadorInformes.ImageOptions.SvgImage = CType(resources.GetObject("bbDiseñadorInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbDiseñadorInformes.Name = "bbDiseñadorInformes"
        '
        'bbImportarInf
        '
        Me.bbImportarInf.Caption = "Importar Informes"
        Me.bbImportarInf.Id = 314
        Me.bbImportarInf.ImageOptions.SvgImage = CType(resources.GetObject("bbImportarInf.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbImportarInf.Name = "bbImportarInf"
        '
        'bbExportarInf
        '
        Me.bbExportarInf.Caption = "Exportar Informes"
        Me.bbExportarInf.Id = 315
        Me.bbExportarInf.ImageOptions.SvgImage = CType(resources.GetObject("bbExportarInf.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbExportarInf.Name = "bbExportarInf"
        '
        'bbEliminarInf
        '
        Me.bbEliminarInf.Caption = "Eliminar Informes"
        Me.bbEliminarInf.Id = 316
        Me.bbEliminarInf.ImageOptions.SvgImage = CType(resources.GetObject("bbEliminarInf.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbEliminarInf.Name = "bbEliminarInf"
        '
        'bbiValoresDefecto
        '
        Me.bbiValoresDefecto.Caption = "Valores por Defecto"
        Me.bbiValoresDefecto.Id = 321
        Me.bbiValoresDefecto.ImageOptions.SvgImage = CType(resources.GetObject("bbiValoresDefecto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbiValoresDefecto.Name = "bbiValoresDefecto"
        '
        'bbiContadores
        '
        Me.bbiContadores.Caption = "Contadores"
        Me.bbiContadores.Id = 322
        Me.bbiContadores.ImageOptions.SvgImage = CType(resources.GetObject("bbiContadores.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbiContadores.Name = "bbiContadores"
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarEditItem1.Edit = Nothing
        Me.BarEditItem1.Id = 323
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'bbFaltasMatPedidos
        '
        Me.bbFaltasMatPedidos.Caption = "Faltas de Material en Pedidos"
        Me.bbFaltasMatPedidos.Id = 324
        Me.bbFaltasMatPedidos.ImageOptions.SvgImage = CType(resources.GetObject("bbFaltasMatPedidos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbFaltasMatPedidos.Name = "bbFaltasMatPedidos"
        '
        'cmdControlHorario
        '
        Me.cmdControlHorario.Caption = "Control Horario"
        Me.cmdControlHorario.Id = 326
        Me.cmdControlHorario.ImageOptions.SvgImage = CType(resources.GetObject("cmdControlHorario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdControlHorario.Name = "cmdControlHorario"
        '
        'btnSubItem
        '
        Me.btnSubItem.Caption = "Artículos"
        Me.btnSubItem.Id = 328
        Me.btnSubItem.ImageOptions.SvgImage = CType(resources.GetObject("btnSubItem.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        CType(Me.btnSubItem, DevExpress.XtraBars.BarLinkContainerItem).LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnArticulos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFamilias), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSubFamilias), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGruposRef), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSubGruposRef)})
        Me.btnSubItem.Name = "btnSubItem"
        '
        'btnArticulos
        '
        Me.btnArticulos.Caption = "Artículos"
        Me.btnArticulos.Id = 329
        Me.btnArticulos.ImageOptions.SvgImage = CType(resources.GetObject("btnArticulos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnArticulos.Name = "btnArticulos"
        '
        'bbCopiaSeg
        '
        Me.bbCopiaSeg.Caption = "Realizar Copia de Seguridad"
        Me.bbCopiaSeg.Id = 333
        Me.bbCopiaSeg.ImageOptions.SvgImage = CType(resources.GetObject("bbCopiaSeg.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbCopiaSeg.Name = "bbCopiaSeg"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Utilidades"
        Me.BarSubItem4.Id = 334
        Me.BarSubItem4.ItemInMenuAppearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BarSubItem4.ItemInMenuAppearance.Disabled.Options.UseFont = True
        Me.BarSubItem4.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BarSubItem4.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BarSubItem4.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BarSubItem4.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BarSubItem4.ItemInMenuAppearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BarSubItem4.ItemInMenuAppearance.Pressed.Options.UseFont = True
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btiTareas), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiInfoVersion, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbCopiaSeg, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiValoresDefecto, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiContadores, True)})
        Me.BarSubItem4.MenuAppearance.HeaderItemAppearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarSubItem4.MenuAppearance.HeaderItemAppearance.Options.UseFont = True
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'cmdTodoMoviDocs
        '
        Me.cmdTodoMoviDocs.Caption = "Todos los Documentos y Movimientos"
        Me.cmdTodoMoviDocs.Id = 336
        Me.cmdTodoMoviDocs.ImageOptions.SvgImage = CType(resources.GetObject("cmdTodoMoviDocs.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdTodoMoviDocs.Name = "cmdTodoMoviDocs"
        '
        'bbiOrignenes
        '
        Me.bbiOrignenes.Caption = "Orignenes"
        Me.bbiOrignenes.Id = 337
        Me.bbiOrignenes.ImageOptions.SvgImage = CType(resources.GetObject("bbiOrignenes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbiOrignenes.Name = "bbiOrignenes"
        '
        'rpFicheros
        '
        Me.rpFicheros.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpFicheros.Appearance.Options.UseFont = True
        Me.rpFicheros.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpFicheros.AppearanceHovered.Options.UseFont = True
        Me.rpFicheros.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpFicheros.AppearanceSelected.Options.UseFont = True
        Me.rpFicheros.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup2})
        Me.rpFicheros.Name = "rpFicheros"
        Me.rpFicheros.Text = "Ficheros"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnClientes)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnProveedores)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnOperarios)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnRepresentantes)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnTransportistas)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnControlVehiculos)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Ficheros"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnAlmacenes)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnNuestrosBancos)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnClasificacion)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnCodPostal)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnGrupos)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnSeriesFac)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnTiposClientes)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnPartEstad)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnCoef)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Auxiliares"
        '
        'rpAlmacen
        '
        Me.rpAlmacen.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpAlmacen.Appearance.Options.UseFont = True
        Me.rpAlmacen.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpAlmacen.AppearanceHovered.Options.UseFont = True
        Me.rpAlmacen.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpAlmacen.AppearanceSelected.Options.UseFont = True
        Me.rpAlmacen.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3, Me.RibbonPageGroup11})
        Me.rpAlmacen.Name = "rpAlmacen"
        Me.rpAlmacen.Text = "Almacén"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnSubItem)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnLotes)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnAgrupaciones)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Ficheros Almacén"
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnAvisosAlquileres)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnEventosActivos)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnEan)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnFaltasDispo)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.bbFaltasMatPedidos)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnOrdenRepar)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnDisponibilidad)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnAlertas)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.nbReclamacionesAlq)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnEnRevision)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnAvisosEnvioSat)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnSatClientes)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.cmdAgendPend)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnInventario)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnDevolMasiva)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnTraspasoEntreAlm)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnBloqueoAlmacen)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.Text = "Utilidades Almacenes"
        '
        'rpFacturacion
        '
        Me.rpFacturacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpFacturacion.Appearance.Options.UseFont = True
        Me.rpFacturacion.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpFacturacion.AppearanceHovered.Options.UseFont = True
        Me.rpFacturacion.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpFacturacion.AppearanceSelected.Options.UseFont = True
        Me.rpFacturacion.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5, Me.RibbonPageGroup21, Me.RibbonPageGroup6})
        Me.rpFacturacion.Name = "rpFacturacion"
        Me.rpFacturacion.Text = "Facturación"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnPresupuestosV)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnPedidosV)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnAlbaranesV)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnFacturasV)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Documentos de Clientes"
        '
        'RibbonPageGroup21
        '
        Me.RibbonPageGroup21.AllowTextClipping = False
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnControlDocumentos)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.nbFusionarPreCli)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnInfoDia)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnImprimirAuto)
        Me.RibbonPageGroup21.Name = "RibbonPageGroup21"
        Me.RibbonPageGroup21.Text = "Utilidades de Facturación"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnPresupuestosC)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnPedidosC)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnAlbaranesC)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnFacturasC)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Documentos de Proveedores"
        '
        'rpContabilidad
        '
        Me.rpContabilidad.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpContabilidad.Appearance.Options.UseFont = True
        Me.rpContabilidad.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpContabilidad.AppearanceHovered.Options.UseFont = True
        Me.rpContabilidad.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpContabilidad.AppearanceSelected.Options.UseFont = True
        Me.rpContabilidad.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup15, Me.RibbonPageGroup16, Me.RibbonPageGroup7, Me.RibbonPageGroup13, Me.RibbonPageGroup8, Me.RibbonPageGroup4})
        Me.rpContabilidad.Name = "rpContabilidad"
        Me.rpContabilidad.Text = "Tesorería"
        '
        'RibbonPageGroup15
        '
        Me.RibbonPageGroup15.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btnDiario)
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btnTraspasoAsi)
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btnIntroAsientos)
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.Text = "Contabilidad"
        '
        'RibbonPageGroup16
        '
        Me.RibbonPageGroup16.AllowTextClipping = False
        Me.RibbonPageGroup16.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup16.ItemLinks.Add(Me.btnGestionCajas)
        Me.RibbonPageGroup16.ItemLinks.Add(Me.btnIvaCaja)
        Me.RibbonPageGroup16.Name = "RibbonPageGroup16"
        Me.RibbonPageGroup16.Text = "Cajas de Cobro y Pago"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnTesoreriaCli)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnTesoreriaPro)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnImpagados)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnFactuSinVtos)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Tesorería"
        '
        'RibbonPageGroup13
        '
        Me.RibbonPageGroup13.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btn111)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btn303)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btn347)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.Text = "Modelos"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnRemesasClientes)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnRemesaPagare)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Remesas"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnTiposIva)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnFormasPago)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnCajas)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnCtasContables)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Ficheros Contabilidad"
        '
        'rpUtilidades
        '
        Me.rpUtilidades.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpUtilidades.Appearance.Options.UseFont = True
        Me.rpUtilidades.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpUtilidades.AppearanceHovered.Options.UseFont = True
        Me.rpUtilidades.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpUtilidades.AppearanceSelected.Options.UseFont = True
        Me.rpUtilidades.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup18, Me.RibbonPageGroup10, Me.RibbonPageGroup17, Me.RibbonPageGroup12, Me.rpgMenuHisto})
        Me.rpUtilidades.Name = "rpUtilidades"
        Me.rpUtilidades.Text = "Utilidades"
        '
        'RibbonPageGroup18
        '
        Me.RibbonPageGroup18.AllowTextClipping = False
        Me.RibbonPageGroup18.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnHojaCalculo)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnProcesadorTexto)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnPDF)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnVisorMSGOutlook)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnOrganigramas)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnAlmacenArchivos)
        Me.RibbonPageGroup18.Name = "RibbonPageGroup18"
        Me.RibbonPageGroup18.Text = "Oficina"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnArchivarDoc)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.cmdTodoMoviDocs)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnContratos)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnIncidencias)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnMailing)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnAvisos)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.cmdControlHorario)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.Text = "Utilidades"
        '
        'RibbonPageGroup17
        '
        Me.RibbonPageGroup17.AllowTextClipping = False
        Me.RibbonPageGroup17.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnComprasVentas)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnComparativaAlq)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnFactuPorAños)
        Me.RibbonPageGroup17.Name = "RibbonPageGroup17"
        Me.RibbonPageGroup17.Text = "Estadísticas"
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarSubItem3)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.Text = "Financiera"
        '
        'rpgMenuHisto
        '
        Me.rpgMenuHisto.AllowTextClipping = False
        Me.rpgMenuHisto.ItemLinks.Add(Me.MenuHisto)
        Me.rpgMenuHisto.Name = "rpgMenuHisto"
        Me.rpgMenuHisto.Text = "Histórico de Movimientos"
        Me.rpgMenuHisto.Visible = False
        '
        'rpCalendarios
        '
        Me.rpCalendarios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpCalendarios.Appearance.Options.UseFont = True
        Me.rpCalendarios.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpCalendarios.AppearanceHovered.Options.UseFont = True
        Me.rpCalendarios.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpCalendarios.AppearanceSelected.Options.UseFont = True
        Me.rpCalendarios.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup22})
        Me.rpCalendarios.Name = "rpCalendarios"
        Me.rpCalendarios.Text = "Calendarios"
        '
        'RibbonPageGroup22
        '
        Me.RibbonPageGroup22.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnCalendarioCRM)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnConcepVaca)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnCalendarioHR)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnCalenGeral)
        Me.RibbonPageGroup22.Name = "RibbonPageGroup22"
        Me.RibbonPageGroup22.Text = "Calendarios"
        '
        'rpCRM
        '
        Me.rpCRM.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpCRM.Appearance.Options.UseFont = True
        Me.rpCRM.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpCRM.AppearanceHovered.Options.UseFont = True
        Me.rpCRM.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpCRM.AppearanceSelected.Options.UseFont = True
        Me.rpCRM.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup26, Me.RibbonPageGroup27, Me.RibbonPageGroup24})
        Me.rpCRM.Name = "rpCRM"
        Me.rpCRM.Text = "C.R.M."
        '
        'RibbonPageGroup26
        '
        Me.RibbonPageGroup26.AllowTextClipping = False
        Me.RibbonPageGroup26.ItemLinks.Add(Me.btnCRM)
        Me.RibbonPageGroup26.ItemLinks.Add(Me.btnResumenGastosEventos)
        Me.RibbonPageGroup26.Name = "RibbonPageGroup26"
        Me.RibbonPageGroup26.Text = "C.R.M."
        '
        'RibbonPageGroup27
        '
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnEventos)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnEtapas)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnTecnicos)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnEspacios)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnWeddingPlanner)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.bbiOrignenes)
        Me.RibbonPageGroup27.Name = "RibbonPageGroup27"
        Me.RibbonPageGroup27.Text = "Ficheros C.R.M."
        '
        'RibbonPageGroup24
        '
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnImportarCRM)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnEventosRef)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnEventosPOrdiasOper)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnNominaServAlqCRM)
        Me.RibbonPageGroup24.Name = "RibbonPageGroup24"
        Me.RibbonPageGroup24.Text = "Utilidades C.R.M."
        '
        'btnFactuSinVtos
        '
        Me.btnFactuSinVtos.Caption = "Facturas sin Vencimientos"
        Me.btnFactuSinVtos.Id = 338
        Me.btnFactuSinVtos.ImageOptions.SvgImage = CType(resources.GetObject("btnFactuSinVtos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFactuSinVtos.Name = "btnFactuSinVtos"
        '
        'frmConfiguracionRibbon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1753, 413)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.txtClaveAdmin)
        Me.Controls.Add(Me.TileNavPane2)
        Me.Controls.Add(Me.chkInformes)
        Me.Controls.Add(Me.LabelControl11)
        Me.Controls.Add(Me.chkTabUtilidades)
        Me.Controls.Add(Me.chkTabFicheros)
        Me.Controls.Add(Me.LabelControl62)
        Me.Controls.Add(Me.chkTabCRM)
        Me.Controls.Add(Me.chkTabAlmacen)
        Me.Controls.Add(Me.chkTabFacturacion)
        Me.Controls.Add(Me.chkTabContabilidad)
        Me.Controls.Add(Me.chkTabCalendarios)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfiguracionRibbon"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONFIGURACION BARRA"
        CType(Me.chkInformes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTabUtilidades.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTabFicheros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTabCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTabAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTabFacturacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTabContabilidad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTabCalendarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
