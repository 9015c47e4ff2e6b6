Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.btnTextoBarra.ItemAppearance.Normal.BackColor = System.Drawing.Color.Red
        Me.btnTextoBarra.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTextoBarra.ItemAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.btnTextoBarra.ItemAppearance.Normal.Options.UseBackColor = True
        Me.btnTextoBarra.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTextoBarra.ItemAppearance.Normal.Options.UseForeColor = True
        Me.btnTextoBarra.Name = "btnTextoBarra"
        Me.btnTextoBarra.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnInfoDia
        '
        Me.btnInfoDia.Caption = "Resumen Diario"
        Me.btnInfoDia.Id = 175
        Me.btnInfoDia.ImageOptions.SvgImage = CType(resources.GetObject("btnInfoDia.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnInfoDia.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnInfoDia.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnInfoDia.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnInfoDia.ItemAppearance.Normal.Options.UseFont = True
        Me.btnInfoDia.Name = "btnInfoDia"
        '
        'RibbonGalleryBarItem1
        '
        Me.RibbonGalleryBarItem1.Caption = "RibbonGalleryBarItem1"
        Me.RibbonGalleryBarItem1.Id = 179
        Me.RibbonGalleryBarItem1.Name = "RibbonGalleryBarItem1"
        '
        'btnNominaServAlqCRM
        '
        Me.btnNominaServAlqCRM.Caption = "Pagos Operarios Eventos"
        Me.btnNominaServAlqCRM.Id = 180
        Me.btnNominaServAlqCRM.ImageOptions.SvgImage = CType(resources.GetObject("btnNominaServAlqCRM.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNominaServAlqCRM.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnNominaServAlqCRM.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnNominaServAlqCRM.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnNominaServAlqCRM.ItemAppearance.Normal.Options.UseFont = True
        Me.btnNominaServAlqCRM.Name = "btnNominaServAlqCRM"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Devoluc"
        Me.BarButtonItem8.Id = 181
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'btnDevolMasiva
        '
        Me.btnDevolMasiva.Caption = "Devolución Masiva"
        Me.btnDevolMasiva.Id = 184
        Me.btnDevolMasiva.ImageOptions.SvgImage = CType(resources.GetObject("btnDevolMasiva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDevolMasiva.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDevolMasiva.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnDevolMasiva.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDevolMasiva.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDevolMasiva.Name = "btnDevolMasiva"
        '
        'btnEnRevision
        '
        Me.btnEnRevision.Caption = "Artículos en Revisión"
        Me.btnEnRevision.Id = 185
        Me.btnEnRevision.ImageOptions.SvgImage = CType(resources.GetObject("btnEnRevision.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEnRevision.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEnRevision.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnEnRevision.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEnRevision.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEnRevision.Name = "btnEnRevision"
        '
        'btnImprimirAuto
        '
        Me.btnImprimirAuto.Caption = "Enviar Documentos por Email - PDF - Impresión"
        Me.btnImprimirAuto.Id = 187
        Me.btnImprimirAuto.ImageOptions.SvgImage = CType(resources.GetObject("btnImprimirAuto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnImprimirAuto.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnImprimirAuto.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnImprimirAuto.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnImprimirAuto.ItemAppearance.Normal.Options.UseFont = True
        Me.btnImprimirAuto.Name = "btnImprimirAuto"
        '
        'SkinPaletteRibbonGalleryBarItem1
        '
        Me.SkinPaletteRibbonGalleryBarItem1.Caption = "SkinPaletteRibbonGalleryBarItem1"
        Me.SkinPaletteRibbonGalleryBarItem1.Id = 189
        Me.SkinPaletteRibbonGalleryBarItem1.Name = "SkinPaletteRibbonGalleryBarItem1"
        '
        'btnComparativaAlq
        '
        Me.btnComparativaAlq.Caption = "Estadística de Artículos"
        Me.btnComparativaAlq.Id = 195
        Me.btnComparativaAlq.ImageOptions.SvgImage = CType(resources.GetObject("btnComparativaAlq.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnComparativaAlq.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnComparativaAlq.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnComparativaAlq.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnComparativaAlq.ItemAppearance.Normal.Options.UseFont = True
        Me.btnComparativaAlq.Name = "btnComparativaAlq"
        '
        'btnFaltasDispo
        '
        Me.btnFaltasDispo.Caption = "Faltas de Material en Eventos"
        Me.btnFaltasDispo.Id = 196
        Me.btnFaltasDispo.ImageOptions.SvgImage = CType(resources.GetObject("btnFaltasDispo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFaltasDispo.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFaltasDispo.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnFaltasDispo.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFaltasDispo.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFaltasDispo.Name = "btnFaltasDispo"
        '
        'btnEventosRef
        '
        Me.btnEventosRef.Caption = "Material Presupuestado por Eventos"
        Me.btnEventosRef.Id = 201
        Me.btnEventosRef.ImageOptions.SvgImage = CType(resources.GetObject("btnEventosRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEventosRef.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEventosRef.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnEventosRef.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEventosRef.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEventosRef.Name = "btnEventosRef"
        '
        'btnArchivarDoc
        '
        Me.btnArchivarDoc.Caption = "Archivar Documentos"
        Me.btnArchivarDoc.Id = 202
        Me.btnArchivarDoc.ImageOptions.SvgImage = CType(resources.GetObject("btnArchivarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnArchivarDoc.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnArchivarDoc.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnArchivarDoc.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnArchivarDoc.ItemAppearance.Normal.Options.UseFont = True
        Me.btnArchivarDoc.Name = "btnArchivarDoc"
        '
        'btnAvisosEnvioSat
        '
        Me.btnAvisosEnvioSat.Caption = "Avisos Envíos S.A.T."
        Me.btnAvisosEnvioSat.Id = 205
        Me.btnAvisosEnvioSat.ImageOptions.SvgImage = CType(resources.GetObject("btnAvisosEnvioSat.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAvisosEnvioSat.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAvisosEnvioSat.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAvisosEnvioSat.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAvisosEnvioSat.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAvisosEnvioSat.Name = "btnAvisosEnvioSat"
        '
        'btnControlVehiculos
        '
        Me.btnControlVehiculos.Caption = "Vehículos Empresa"
        Me.btnControlVehiculos.Id = 207
        Me.btnControlVehiculos.ImageOptions.SvgImage = CType(resources.GetObject("btnControlVehiculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnControlVehiculos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnControlVehiculos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnControlVehiculos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnControlVehiculos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnControlVehiculos.Name = "btnControlVehiculos"
        '
        'btnAvisos
        '
        Me.btnAvisos.Caption = "Avisos Pendientes"
        Me.btnAvisos.Id = 208
        Me.btnAvisos.ImageOptions.SvgImage = CType(resources.GetObject("btnAvisos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAvisos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAvisos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAvisos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAvisos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAvisos.Name = "btnAvisos"
        '
        'btnAlertas
        '
        Me.btnAlertas.Caption = "Notas Almacén"
        Me.btnAlertas.Id = 209
        Me.btnAlertas.ImageOptions.SvgImage = CType(resources.GetObject("btnAlertas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAlertas.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlertas.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAlertas.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlertas.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAlertas.Name = "btnAlertas"
        '
        'btnImpagados
        '
        Me.btnImpagados.Caption = "Reclamaciones Impagados"
        Me.btnImpagados.Id = 212
        Me.btnImpagados.ImageOptions.SvgImage = CType(resources.GetObject("btnImpagados.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnImpagados.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnImpagados.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnImpagados.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnImpagados.ItemAppearance.Normal.Options.UseFont = True
        Me.btnImpagados.Name = "btnImpagados"
        '
        'btnAgrupaciones
        '
        Me.btnAgrupaciones.Caption = "Agrupaciones"
        Me.btnAgrupaciones.Id = 214
        Me.btnAgrupaciones.ImageOptions.SvgImage = CType(resources.GetObject("btnAgrupaciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAgrupaciones.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAgrupaciones.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAgrupaciones.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAgrupaciones.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAgrupaciones.Name = "btnAgrupaciones"
        '
        'btnEtapas
        '
        Me.btnEtapas.Caption = "Etapas"
        Me.btnEtapas.Id = 219
        Me.btnEtapas.ImageOptions.SvgImage = CType(resources.GetObject("btnEtapas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEtapas.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEtapas.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnEtapas.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEtapas.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEtapas.Name = "btnEtapas"
        '
        'btn111
        '
        Me.btn111.Caption = "Modelo 111"
        Me.btn111.Id = 221
        Me.btn111.ImageOptions.SvgImage = CType(resources.GetObject("btn111.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btn111.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btn111.ItemAppearance.Hovered.Options.UseFont = True
        Me.btn111.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btn111.ItemAppearance.Normal.Options.UseFont = True
        Me.btn111.Name = "btn111"
        '
        'btnTraspasoAsi
        '
        Me.btnTraspasoAsi.Caption = "Traspaso Asientos Contables"
        Me.btnTraspasoAsi.Id = 222
        Me.btnTraspasoAsi.ImageOptions.SvgImage = CType(resources.GetObject("btnTraspasoAsi.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTraspasoAsi.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTraspasoAsi.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnTraspasoAsi.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTraspasoAsi.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTraspasoAsi.Name = "btnTraspasoAsi"
        '
        'btnVisorMSGOutlook
        '
        Me.btnVisorMSGOutlook.Caption = "Visor Archivos MSG Outlook"
        Me.btnVisorMSGOutlook.Id = 224
        Me.btnVisorMSGOutlook.ImageOptions.SvgImage = CType(resources.GetObject("btnVisorMSGOutlook.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnVisorMSGOutlook.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnVisorMSGOutlook.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnVisorMSGOutlook.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnVisorMSGOutlook.ItemAppearance.Normal.Options.UseFont = True
        Me.btnVisorMSGOutlook.Name = "btnVisorMSGOutlook"
        '
        'btnContratos
        '
        Me.btnContratos.Caption = "Contratos"
        Me.btnContratos.Id = 228
        Me.btnContratos.ImageOptions.SvgImage = CType(resources.GetObject("btnContratos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnContratos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnContratos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnContratos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnContratos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnContratos.Name = "btnContratos"
        '
        'BarButtonGroup1
        '
        Me.BarButtonGroup1.Caption = "BarButtonGroup1"
        Me.BarButtonGroup1.Id = 233
        Me.BarButtonGroup1.Name = "BarButtonGroup1"
        '
        'btnWeddingPlanner
        '
        Me.btnWeddingPlanner.Caption = "Wedding Planners"
        Me.btnWeddingPlanner.Id = 245
        Me.btnWeddingPlanner.ImageOptions.SvgImage = CType(resources.GetObject("btnWeddingPlanner.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnWeddingPlanner.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnWeddingPlanner.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnWeddingPlanner.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnWeddingPlanner.ItemAppearance.Normal.Options.UseFont = True
        Me.btnWeddingPlanner.Name = "btnWeddingPlanner"
        '
        'SkinRibbonGalleryBarItem3
        '
        Me.SkinRibbonGalleryBarItem3.Caption = "SkinRibbonGalleryBarItem3"
        Me.SkinRibbonGalleryBarItem3.Id = 246
        Me.SkinRibbonGalleryBarItem3.Name = "SkinRibbonGalleryBarItem3"
        '
        'btnResumenGastosEventos
        '
        Me.btnResumenGastosEventos.Caption = "Resumen Gastos Eventos"
        Me.btnResumenGastosEventos.Id = 247
        Me.btnResumenGastosEventos.ImageOptions.SvgImage = CType(resources.GetObject("btnResumenGastosEventos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnResumenGastosEventos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnResumenGastosEventos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnResumenGastosEventos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnResumenGastosEventos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnResumenGastosEventos.Name = "btnResumenGastosEventos"
        '
        'SkinDropDownButtonItem1
        '
        Me.SkinDropDownButtonItem1.Id = 254
        Me.SkinDropDownButtonItem1.Name = "SkinDropDownButtonItem1"
        '
        'btnFactuPorAños
        '
        Me.btnFactuPorAños.Caption = "Facturación por Años"
        Me.btnFactuPorAños.Id = 257
        Me.btnFactuPorAños.ImageOptions.SvgImage = CType(resources.GetObject("btnFactuPorAños.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFactuPorAños.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFactuPorAños.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnFactuPorAños.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFactuPorAños.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFactuPorAños.Name = "btnFactuPorAños"
        '
        'nbReclamacionesAlq
        '
        Me.nbReclamacionesAlq.Caption = "Reclamación de Artículos sin Devolver"
        Me.nbReclamacionesAlq.Id = 258
        Me.nbReclamacionesAlq.ImageOptions.SvgImage = CType(resources.GetObject("nbReclamacionesAlq.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbReclamacionesAlq.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nbReclamacionesAlq.ItemAppearance.Hovered.Options.UseFont = True
        Me.nbReclamacionesAlq.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nbReclamacionesAlq.ItemAppearance.Normal.Options.UseFont = True
        Me.nbReclamacionesAlq.Name = "nbReclamacionesAlq"
        '
        'nbFusionarPreCli
        '
        Me.nbFusionarPreCli.Caption = "Fusionar Presupuestos"
        Me.nbFusionarPreCli.Id = 259
        Me.nbFusionarPreCli.ImageOptions.SvgImage = CType(resources.GetObject("nbFusionarPreCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFusionarPreCli.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nbFusionarPreCli.ItemAppearance.Hovered.Options.UseFont = True
        Me.nbFusionarPreCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nbFusionarPreCli.ItemAppearance.Normal.Options.UseFont = True
        Me.nbFusionarPreCli.Name = "nbFusionarPreCli"
        '
        'btnInventario
        '
        Me.btnInventario.Caption = "Inventario Almacén"
        Me.btnInventario.Id = 262
        Me.btnInventario.ImageOptions.SvgImage = CType(resources.GetObject("btnInventario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnInventario.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnInventario.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnInventario.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnInventario.ItemAppearance.Normal.Options.UseFont = True
        Me.btnInventario.Name = "btnInventario"
        '
        'btnConfigUsu
        '
        Me.btnConfigUsu.Caption = "Mi Perfil"
        Me.btnConfigUsu.Id = 263
        Me.btnConfigUsu.ImageOptions.SvgImage = CType(resources.GetObject("btnConfigUsu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnConfigUsu.Name = "btnConfigUsu"
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem1.Text = "Configuración General / Usuarios"
        SuperToolTip4.Items.Add(ToolTipTitleItem2)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip4.Items.Add(ToolTipItem1)
        Me.btnConfigUsu.SuperTip = SuperToolTip4
        '
        'btnTraspasoEntreAlm
        '
        Me.btnTraspasoEntreAlm.Caption = "Traspaso entre Almacenes"
        Me.btnTraspasoEntreAlm.Id = 264
        Me.btnTraspasoEntreAlm.ImageOptions.SvgImage = CType(resources.GetObject("btnTraspasoEntreAlm.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTraspasoEntreAlm.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTraspasoEntreAlm.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnTraspasoEntreAlm.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTraspasoEntreAlm.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTraspasoEntreAlm.Name = "btnTraspasoEntreAlm"
        '
        'btnSatClientes
        '
        Me.btnSatClientes.Caption = "S.A.T. Clientes"
        Me.btnSatClientes.Id = 275
        Me.btnSatClientes.ImageOptions.SvgImage = CType(resources.GetObject("btnSatClientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSatClientes.Name = "btnSatClientes"
        '
        'btnBloqueoAlmacen
        '
        Me.btnBloqueoAlmacen.Caption = "Activar Bloqueo Salidas Almacén"
        Me.btnBloqueoAlmacen.Id = 280
        Me.btnBloqueoAlmacen.ImageOptions.SvgImage = CType(resources.GetObject("btnBloqueoAlmacen.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnBloqueoAlmacen.Name = "btnBloqueoAlmacen"
        '
        'btnNuestrosBancos
        '
        Me.btnNuestrosBancos.Caption = "Bancos"
        Me.btnNuestrosBancos.Id = 282
        Me.btnNuestrosBancos.ImageOptions.SvgImage = CType(resources.GetObject("btnNuestrosBancos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnNuestrosBancos.Name = "btnNuestrosBancos"
        '
        'btnConfigGral
        '
        Me.btnConfigGral.Caption = "Configuración General"
        Me.btnConfigGral.Id = 283
        Me.btnConfigGral.ImageOptions.SvgImage = CType(resources.GetObject("btnConfigGral.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnConfigGral.Name = "btnConfigGral"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Configuraciones"
        Me.BarSubItem2.Id = 284
        Me.BarSubItem2.ImageOptions.SvgImage = CType(resources.GetObject("BarSubItem2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubItem2.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarSubItem2.ItemAppearance.Hovered.Options.UseFont = True
        Me.BarSubItem2.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarSubItem2.ItemAppearance.Normal.Options.UseFont = True
        Me.BarSubItem2.ItemAppearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 6.75!)
        Me.BarSubItem2.ItemAppearance.Pressed.Options.UseFont = True
        Me.BarSubItem2.ItemInMenuAppearance.Disabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BarSubItem2.ItemInMenuAppearance.Disabled.Options.UseFont = True
        Me.BarSubItem2.ItemInMenuAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BarSubItem2.ItemInMenuAppearance.Hovered.Options.UseFont = True
        Me.BarSubItem2.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BarSubItem2.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BarSubItem2.ItemInMenuAppearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BarSubItem2.ItemInMenuAppearance.Pressed.Options.UseFont = True
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnConfigUsu), New DevExpress.XtraBars.LinkPersistInfo(Me.bbBarraMenus), New DevExpress.XtraBars.LinkPersistInfo(Me.btnConfigGral)})
        Me.BarSubItem2.MenuAppearance.HeaderItemAppearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BarSubItem2.MenuAppearance.HeaderItemAppearance.Options.UseFont = True
        Me.BarSubItem2.Name = "BarSubItem2"
        '
        'bbBarraMenus
        '
        Me.bbBarraMenus.Caption = "Configuración Barra de Menús"
        Me.bbBarraMenus.Id = 330
        Me.bbBarraMenus.ImageOptions.SvgImage = CType(resources.GetObject("bbBarraMenus.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbBarraMenus.Name = "bbBarraMenus"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "BarButtonItem10"
        Me.BarButtonItem10.Id = 287
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'MenuHisto
        '
        Me.MenuHisto.Caption = "Histórico Antiguo"
        Me.MenuHisto.Id = 290
        Me.MenuHisto.ImageOptions.SvgImage = CType(resources.GetObject("MenuHisto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.MenuHisto.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdHistoCompras), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdHistoVentas)})
        Me.MenuHisto.Name = "MenuHisto"
        '
        'cmdHistoCompras
        '
        Me.cmdHistoCompras.Caption = "Facturas Compras"
        Me.cmdHistoCompras.Id = 292
        Me.cmdHistoCompras.ImageOptions.SvgImage = CType(resources.GetObject("cmdHistoCompras.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdHistoCompras.Name = "cmdHistoCompras"
        '
        'cmdHistoVentas
        '
        Me.cmdHistoVentas.Caption = "Facturas Ventas"
        Me.cmdHistoVentas.Id = 293
        Me.cmdHistoVentas.ImageOptions.SvgImage = CType(resources.GetObject("cmdHistoVentas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdHistoVentas.Name = "cmdHistoVentas"
        '
        'BarSubItem3
        '
        Me.BarSubItem3.Caption = "Métricas"
        Me.BarSubItem3.Id = 294
        Me.BarSubItem3.ImageOptions.SvgImage = CType(resources.GetObject("BarSubItem3.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarSubItem3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnEstrategiaComercial), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCierreGastosMes)})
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
        Me.BarEditItem1.Edit = Me.RepositoryItemProgressBar2
        Me.BarEditItem1.Id = 323
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemProgressBar2
        '
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        Me.RepositoryItemProgressBar2.ShowTitle = True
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
        Me.btnSubItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnArticulos), New DevExpress.XtraBars.LinkPersistInfo(Me.btnFamilias), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSubFamilias), New DevExpress.XtraBars.LinkPersistInfo(Me.btnGruposRef), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSubGruposRef)})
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
        'BarButtonItem9
        '
        Me.BarButtonItem9.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarButtonItem9.Id = 337
        Me.BarButtonItem9.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem9.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem9.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'bbiOrignenes
        '
        Me.bbiOrignenes.Caption = "Origenes"
        Me.bbiOrignenes.Id = 338
        Me.bbiOrignenes.ImageOptions.SvgImage = CType(resources.GetObject("bbiOrignenes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbiOrignenes.Name = "bbiOrignenes"
        '
        'btnFactuSinVtos
        '
        Me.btnFactuSinVtos.Caption = "Facturas sin Vencimientos"
        Me.btnFactuSinVtos.Id = 340
        Me.btnFactuSinVtos.ImageOptions.SvgImage = CType(resources.GetObject("btnFactuSinVtos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFactuSinVtos.Name = "btnFactuSinVtos"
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
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Ficheros"
        '

    End Sub

End Class
