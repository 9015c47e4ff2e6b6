Partial Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Continúa InitializeComponent: los elementos de la cinta desde btnRemesasClientes hasta btnTextoBarra.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        '
        'btnRemesasClientes
        '
        Me.btnRemesasClientes.Caption = "Remesas Clientes"
        Me.btnRemesasClientes.Id = 41
        Me.btnRemesasClientes.ImageOptions.SvgImage = CType(resources.GetObject("btnRemesasClientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRemesasClientes.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRemesasClientes.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnRemesasClientes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRemesasClientes.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRemesasClientes.Name = "btnRemesasClientes"
        '
        'btnGeneradorVtoPro
        '
        Me.btnGeneradorVtoPro.Caption = "Proveedores"
        Me.btnGeneradorVtoPro.Id = 42
        Me.btnGeneradorVtoPro.ImageOptions.LargeImage = CType(resources.GetObject("btnGeneradorVtoPro.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGeneradorVtoPro.Name = "btnGeneradorVtoPro"
        '
        'btnGeneradorVtoCli
        '
        Me.btnGeneradorVtoCli.Caption = "Clientes"
        Me.btnGeneradorVtoCli.Id = 43
        Me.btnGeneradorVtoCli.ImageOptions.LargeImage = CType(resources.GetObject("btnGeneradorVtoCli.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGeneradorVtoCli.Name = "btnGeneradorVtoCli"
        '
        'btnControlFacturas
        '
        Me.btnControlFacturas.Caption = "Control Facturas"
        Me.btnControlFacturas.Id = 44
        Me.btnControlFacturas.ImageOptions.LargeImage = CType(resources.GetObject("btnControlFacturas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnControlFacturas.Name = "btnControlFacturas"
        '
        'btnCtasContables
        '
        Me.btnCtasContables.Caption = "Cuentas Contables"
        Me.btnCtasContables.Id = 45
        Me.btnCtasContables.ImageOptions.SvgImage = CType(resources.GetObject("btnCtasContables.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCtasContables.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCtasContables.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnCtasContables.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCtasContables.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCtasContables.Name = "btnCtasContables"
        '
        'btnGruposCtasConta
        '
        Me.btnGruposCtasConta.Caption = "Grupos Contables"
        Me.btnGruposCtasConta.Id = 46
        Me.btnGruposCtasConta.ImageOptions.Image = CType(resources.GetObject("btnGruposCtasConta.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGruposCtasConta.ImageOptions.LargeImage = CType(resources.GetObject("btnGruposCtasConta.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGruposCtasConta.Name = "btnGruposCtasConta"
        '
        'btnTiposIva
        '
        Me.btnTiposIva.Caption = "Tipos de IVA"
        Me.btnTiposIva.Id = 47
        Me.btnTiposIva.ImageOptions.SvgImage = CType(resources.GetObject("btnTiposIva.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTiposIva.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTiposIva.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnTiposIva.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTiposIva.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTiposIva.Name = "btnTiposIva"
        '
        'btn130
        '
        Me.btn130.Caption = "Modelo 130"
        Me.btn130.Id = 48
        Me.btn130.Name = "btn130"
        '
        'btn303
        '
        Me.btn303.Caption = "Modelo 303"
        Me.btn303.Id = 49
        Me.btn303.ImageOptions.SvgImage = CType(resources.GetObject("btn303.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btn303.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btn303.ItemAppearance.Hovered.Options.UseFont = True
        Me.btn303.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btn303.ItemAppearance.Normal.Options.UseFont = True
        Me.btn303.Name = "btn303"
        '
        'btn347
        '
        Me.btn347.Caption = "Modelo 347"
        Me.btn347.Id = 50
        Me.btn347.ImageOptions.SvgImage = CType(resources.GetObject("btn347.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btn347.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btn347.ItemAppearance.Hovered.Options.UseFont = True
        Me.btn347.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btn347.ItemAppearance.Normal.Options.UseFont = True
        Me.btn347.Name = "btn347"
        '
        'btnIntroAsientos
        '
        Me.btnIntroAsientos.Caption = "Introducir Asientos Contables"
        Me.btnIntroAsientos.Id = 54
        Me.btnIntroAsientos.ImageOptions.SvgImage = CType(resources.GetObject("btnIntroAsientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnIntroAsientos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnIntroAsientos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnIntroAsientos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnIntroAsientos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnIntroAsientos.Name = "btnIntroAsientos"
        '
        'btnDiario
        '
        Me.btnDiario.Caption = "Asientos Diario Contable"
        Me.btnDiario.Id = 55
        Me.btnDiario.ImageOptions.SvgImage = CType(resources.GetObject("btnDiario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDiario.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDiario.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnDiario.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDiario.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDiario.Name = "btnDiario"
        '
        'btnGestionCajas
        '
        Me.btnGestionCajas.Caption = "Gestión Cajas"
        Me.btnGestionCajas.Id = 56
        Me.btnGestionCajas.ImageOptions.SvgImage = CType(resources.GetObject("btnGestionCajas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGestionCajas.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGestionCajas.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnGestionCajas.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGestionCajas.ItemAppearance.Normal.Options.UseFont = True
        Me.btnGestionCajas.Name = "btnGestionCajas"
        '
        'btnHojaCalculo
        '
        Me.btnHojaCalculo.Caption = "Hoja Cálculo"
        Me.btnHojaCalculo.Id = 59
        Me.btnHojaCalculo.ImageOptions.SvgImage = CType(resources.GetObject("btnHojaCalculo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnHojaCalculo.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnHojaCalculo.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnHojaCalculo.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnHojaCalculo.ItemAppearance.Normal.Options.UseFont = True
        Me.btnHojaCalculo.Name = "btnHojaCalculo"
        '
        'btnProcesadorTexto
        '
        Me.btnProcesadorTexto.Caption = "Procesador Texto"
        Me.btnProcesadorTexto.Id = 61
        Me.btnProcesadorTexto.ImageOptions.SvgImage = CType(resources.GetObject("btnProcesadorTexto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnProcesadorTexto.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnProcesadorTexto.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnProcesadorTexto.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnProcesadorTexto.ItemAppearance.Normal.Options.UseFont = True
        Me.btnProcesadorTexto.Name = "btnProcesadorTexto"
        '
        'btnControlDepositos
        '
        Me.btnControlDepositos.Caption = "Depósitos Artículos"
        Me.btnControlDepositos.Id = 65
        Me.btnControlDepositos.ImageOptions.LargeImage = CType(resources.GetObject("btnControlDepositos.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnControlDepositos.ImageOptions.SvgImage = CType(resources.GetObject("btnControlDepositos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnControlDepositos.Name = "btnControlDepositos"
        '
        'bbiCambioConexion
        '
        Me.bbiCambioConexion.Caption = "Buscando Conexiones a Empresas..."
        Me.bbiCambioConexion.Id = 67
        Me.bbiCambioConexion.ImageOptions.SvgImage = CType(resources.GetObject("bbiCambioConexion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbiCambioConexion.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbiCambioConexion.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiCambioConexion.Name = "bbiCambioConexion"
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Appearance.Image = CType(resources.GetObject("resource.Image1"), System.Drawing.Image)
        ToolTipItem1.Appearance.Options.UseImage = True
        ToolTipItem1.ImageOptions.Image = CType(resources.GetObject("resource.Image2"), System.Drawing.Image)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Cambiar"
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cambio de Usuario ó Empresa"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.bbiCambioConexion.SuperTip = SuperToolTip1
        '
        'BarraProgresoMain
        '
        Me.BarraProgresoMain.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarraProgresoMain.Edit = Nothing
        Me.BarraProgresoMain.EditWidth = 150
        Me.BarraProgresoMain.Id = 68
        Me.BarraProgresoMain.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarraProgresoMain.ItemAppearance.Normal.Options.UseFont = True
        Me.BarraProgresoMain.ItemInMenuAppearance.Normal.BackColor = System.Drawing.Color.Red
        Me.BarraProgresoMain.ItemInMenuAppearance.Normal.ForeColor = System.Drawing.Color.White
        Me.BarraProgresoMain.ItemInMenuAppearance.Normal.Options.UseBackColor = True
        Me.BarraProgresoMain.ItemInMenuAppearance.Normal.Options.UseForeColor = True
        Me.BarraProgresoMain.Name = "BarraProgresoMain"
        Me.BarraProgresoMain.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnCambioTarifas
        '
        Me.btnCambioTarifas.Caption = "Cambio Tarifas"
        Me.btnCambioTarifas.Id = 75
        Me.btnCambioTarifas.ImageOptions.LargeImage = CType(resources.GetObject("btnCambioTarifas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCambioTarifas.ImageOptions.SvgImage = CType(resources.GetObject("btnCambioTarifas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCambioTarifas.Name = "btnCambioTarifas"
        '
        'btnTiposClientes
        '
        Me.btnTiposClientes.Caption = "Tipos Clientes"
        Me.btnTiposClientes.Id = 76
        Me.btnTiposClientes.ImageOptions.SvgImage = CType(resources.GetObject("btnTiposClientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTiposClientes.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTiposClientes.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnTiposClientes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTiposClientes.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTiposClientes.Name = "btnTiposClientes"
        '
        'btnBancosCli
        '
        Me.btnBancosCli.Caption = "Bancos Clientes"
        Me.btnBancosCli.Id = 77
        Me.btnBancosCli.ImageOptions.LargeImage = CType(resources.GetObject("btnBancosCli.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnBancosCli.Name = "btnBancosCli"
        '
        'btnDomiCli
        '
        Me.btnDomiCli.Caption = "Domicilios Clientes"
        Me.btnDomiCli.Id = 78
        Me.btnDomiCli.ImageOptions.LargeImage = CType(resources.GetObject("btnDomiCli.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnDomiCli.Name = "btnDomiCli"
        '
        'btnAvisosAlquileres
        '
        Me.btnAvisosAlquileres.Caption = "Control Material Alquilado"
        Me.btnAvisosAlquileres.Id = 80
        Me.btnAvisosAlquileres.ImageOptions.SvgImage = CType(resources.GetObject("btnAvisosAlquileres.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAvisosAlquileres.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAvisosAlquileres.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAvisosAlquileres.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAvisosAlquileres.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAvisosAlquileres.Name = "btnAvisosAlquileres"
        '
        'btnOperarios
        '
        Me.btnOperarios.Caption = "Operarios"
        Me.btnOperarios.Id = 81
        Me.btnOperarios.ImageOptions.SvgImage = CType(resources.GetObject("btnOperarios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOperarios.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOperarios.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnOperarios.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOperarios.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOperarios.Name = "btnOperarios"
        '
        'btnPDF
        '
        Me.btnPDF.Caption = "Visor PDF"
        Me.btnPDF.Id = 83
        Me.btnPDF.ImageOptions.SvgImage = CType(resources.GetObject("btnPDF.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPDF.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPDF.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPDF.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPDF.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPDF.Name = "btnPDF"
        '
        'btnLotes
        '
        Me.btnLotes.Caption = "Lotes / Packs"
        Me.btnLotes.Id = 84
        Me.btnLotes.ImageOptions.SvgImage = CType(resources.GetObject("btnLotes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnLotes.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnLotes.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnLotes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnLotes.ItemAppearance.Normal.Options.UseFont = True
        Me.btnLotes.Name = "btnLotes"
        '
        'btnOrganigramas
        '
        Me.btnOrganigramas.Caption = "Organigramas"
        Me.btnOrganigramas.Id = 86
        Me.btnOrganigramas.ImageOptions.SvgImage = CType(resources.GetObject("btnOrganigramas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOrganigramas.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOrganigramas.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnOrganigramas.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOrganigramas.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOrganigramas.Name = "btnOrganigramas"
        '
        'btnAlmacenArchivos
        '
        Me.btnAlmacenArchivos.Caption = "Archivos Compartidos"
        Me.btnAlmacenArchivos.Id = 92
        Me.btnAlmacenArchivos.ImageOptions.SvgImage = CType(resources.GetObject("btnAlmacenArchivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAlmacenArchivos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlmacenArchivos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAlmacenArchivos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlmacenArchivos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAlmacenArchivos.Name = "btnAlmacenArchivos"
        '
        'btnNominaServAlq
        '
        Me.btnNominaServAlq.Caption = "Control Pagos Hojas de Ruta"
        Me.btnNominaServAlq.Id = 93
        Me.btnNominaServAlq.ImageOptions.Image = CType(resources.GetObject("btnNominaServAlq.ImageOptions.Image"), System.Drawing.Image)
        Me.btnNominaServAlq.ImageOptions.LargeImage = CType(resources.GetObject("btnNominaServAlq.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnNominaServAlq.Name = "btnNominaServAlq"
        '
        'btnResumenDia
        '
        Me.btnResumenDia.Caption = "Resumen Diario"
        Me.btnResumenDia.Id = 96
        Me.btnResumenDia.ImageOptions.Image = CType(resources.GetObject("btnResumenDia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnResumenDia.ImageOptions.LargeImage = CType(resources.GetObject("btnResumenDia.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnResumenDia.Name = "btnResumenDia"
        '
        'btnMailing
        '
        Me.btnMailing.Caption = "Mailing"
        Me.btnMailing.Id = 97
        Me.btnMailing.ImageOptions.SvgImage = CType(resources.GetObject("btnMailing.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnMailing.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnMailing.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnMailing.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnMailing.ItemAppearance.Normal.Options.UseFont = True
        Me.btnMailing.Name = "btnMailing"
        '
        'btnFacturaXML
        '
        Me.btnFacturaXML.Caption = "Facturas XML"
        Me.btnFacturaXML.Id = 98
        Me.btnFacturaXML.ImageOptions.Image = CType(resources.GetObject("btnFacturaXML.ImageOptions.Image"), System.Drawing.Image)
        Me.btnFacturaXML.ImageOptions.LargeImage = CType(resources.GetObject("btnFacturaXML.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnFacturaXML.Name = "btnFacturaXML"
        Me.btnFacturaXML.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'btnComprasVentas
        '
        Me.btnComprasVentas.Caption = "Estadísticas Clientes y Proveedores"
        Me.btnComprasVentas.Id = 100
        Me.btnComprasVentas.ImageOptions.SvgImage = CType(resources.GetObject("btnComprasVentas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnComprasVentas.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnComprasVentas.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnComprasVentas.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnComprasVentas.ItemAppearance.Normal.Options.UseFont = True
        Me.btnComprasVentas.Name = "btnComprasVentas"
        '
        'btnControlDocumentos
        '
        Me.btnControlDocumentos.Caption = "Control Documentos Pendientes"
        Me.btnControlDocumentos.Id = 101
        Me.btnControlDocumentos.ImageOptions.SvgImage = CType(resources.GetObject("btnControlDocumentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnControlDocumentos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnControlDocumentos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnControlDocumentos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnControlDocumentos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnControlDocumentos.Name = "btnControlDocumentos"
        '
        'btnCalendarioHR
        '
        Me.btnCalendarioHR.Caption = "Calendario Hojas de Ruta"
        Me.btnCalendarioHR.Id = 110
        Me.btnCalendarioHR.ImageOptions.SvgImage = CType(resources.GetObject("btnCalendarioHR.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCalendarioHR.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCalendarioHR.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnCalendarioHR.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCalendarioHR.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCalendarioHR.Name = "btnCalendarioHR"
        '
        'btnCRM
        '
        Me.btnCRM.Caption = "Selector de Eventos"
        Me.btnCRM.Id = 113
        Me.btnCRM.ImageOptions.SvgImage = CType(resources.GetObject("btnCRM.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCRM.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCRM.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnCRM.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCRM.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCRM.Name = "btnCRM"
        '
        'btnEventos
        '
        Me.btnEventos.Caption = "Tipos de Evento"
        Me.btnEventos.Id = 117
        Me.btnEventos.ImageOptions.SvgImage = CType(resources.GetObject("btnEventos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEventos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEventos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnEventos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEventos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEventos.Name = "btnEventos"
        '
        'btnImpresionDocu
        '
        Me.btnImpresionDocu.Caption = "Impresión Documentos"
        Me.btnImpresionDocu.Id = 118
        Me.btnImpresionDocu.ImageOptions.Image = CType(resources.GetObject("btnImpresionDocu.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImpresionDocu.ImageOptions.LargeImage = CType(resources.GetObject("btnImpresionDocu.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImpresionDocu.Name = "btnImpresionDocu"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Id = 177
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'btnDevoLaser
        '
        Me.btnDevoLaser.Caption = "Entrada Material"
        Me.btnDevoLaser.Id = 125
        Me.btnDevoLaser.Name = "btnDevoLaser"
        '
        'btnPedidoLaser
        '
        Me.btnPedidoLaser.Caption = "Salida Material"
        Me.btnPedidoLaser.Id = 126
        Me.btnPedidoLaser.Name = "btnPedidoLaser"
        '
        'btnIvaCaja
        '
        Me.btnIvaCaja.Caption = "IVA Caja"
        Me.btnIvaCaja.Id = 127
        Me.btnIvaCaja.ImageOptions.SvgImage = CType(resources.GetObject("btnIvaCaja.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnIvaCaja.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnIvaCaja.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnIvaCaja.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnIvaCaja.ItemAppearance.Normal.Options.UseFont = True
        Me.btnIvaCaja.Name = "btnIvaCaja"
        '
        'btnCalculoBeneficios
        '
        Me.btnCalculoBeneficios.Caption = "Cálculo Beneficios"
        Me.btnCalculoBeneficios.Id = 130
        Me.btnCalculoBeneficios.ImageOptions.Image = CType(resources.GetObject("btnCalculoBeneficios.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCalculoBeneficios.ImageOptions.LargeImage = CType(resources.GetObject("btnCalculoBeneficios.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCalculoBeneficios.Name = "btnCalculoBeneficios"
        '
        'btnCajas
        '
        Me.btnCajas.Caption = "Cajas"
        Me.btnCajas.Id = 131
        Me.btnCajas.ImageOptions.SvgImage = CType(resources.GetObject("btnCajas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCajas.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCajas.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnCajas.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCajas.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCajas.Name = "btnCajas"
        '
        'btnTareas
        '
        Me.btnTareas.Caption = "Tareas"
        Me.btnTareas.Id = 132
        Me.btnTareas.ImageOptions.Image = CType(resources.GetObject("btnTareas.ImageOptions.Image"), System.Drawing.Image)
        Me.btnTareas.ImageOptions.LargeImage = CType(resources.GetObject("btnTareas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnTareas.Name = "btnTareas"
        '
        'btiTareas
        '
        Me.btiTareas.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btiTareas.Caption = "Tareas"
        Me.btiTareas.Id = 133
        Me.btiTareas.ImageOptions.SvgImage = CType(resources.GetObject("btiTareas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btiTareas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btiTareas.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 6.75!)
        Me.btiTareas.ItemAppearance.Hovered.Options.UseFont = True
        Me.btiTareas.ItemAppearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 6.75!)
        Me.btiTareas.ItemAppearance.Pressed.Options.UseFont = True
        Me.btiTareas.Name = "btiTareas"
        ToolTipTitleItem3.Text = "Acción:"
        ToolTipItem2.Appearance.Image = CType(resources.GetObject("resource.Image3"), System.Drawing.Image)
        ToolTipItem2.Appearance.Options.UseImage = True
        ToolTipItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem2.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Tareas"
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Abre el módulo de Tareas"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem2)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        Me.btiTareas.SuperTip = SuperToolTip3
        '
        'btnEan
        '
        Me.btnEan.Caption = "Almacén de Artículos"
        Me.btnEan.Id = 134
        Me.btnEan.ImageOptions.SvgImage = CType(resources.GetObject("btnEan.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEan.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnEan.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEan.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnEan.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEan.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEan.Name = "btnEan"
        '
        'btnEstadArti
        '
        Me.btnEstadArti.Caption = "Estadísticas Artículos"
        Me.btnEstadArti.Id = 136
        Me.btnEstadArti.ImageOptions.Image = CType(resources.GetObject("btnEstadArti.ImageOptions.Image"), System.Drawing.Image)
        Me.btnEstadArti.ImageOptions.LargeImage = CType(resources.GetObject("btnEstadArti.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnEstadArti.Name = "btnEstadArti"
        '
        'bbiSalidaManual
        '
        Me.bbiSalidaManual.Caption = "Salida Manual"
        Me.bbiSalidaManual.Id = 139
        Me.bbiSalidaManual.ImageOptions.Image = CType(resources.GetObject("bbiSalidaManual.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiSalidaManual.ImageOptions.LargeImage = CType(resources.GetObject("bbiSalidaManual.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiSalidaManual.Name = "bbiSalidaManual"
        '
        'bbiEntradaManual
        '
        Me.bbiEntradaManual.Caption = "Entrada Manual"
        Me.bbiEntradaManual.Id = 140
        Me.bbiEntradaManual.ImageOptions.Image = CType(resources.GetObject("bbiEntradaManual.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiEntradaManual.ImageOptions.LargeImage = CType(resources.GetObject("bbiEntradaManual.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiEntradaManual.Name = "bbiEntradaManual"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "BarButtonItem1"
        Me.BarButtonItem1.Id = 141
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "BarButtonItem2"
        Me.BarButtonItem2.Id = 142
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "BarButtonItem3"
        Me.BarButtonItem3.Id = 143
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem5.Caption = "BarButtonItem5"
        Me.BarButtonItem5.Id = 144
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem6.Caption = "BarButtonItem6"
        Me.BarButtonItem6.Id = 145
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.BarButtonItem7.Caption = "BarButtonItem7"
        Me.BarButtonItem7.Id = 146
        Me.BarButtonItem7.Name = "BarButtonItem7"
        Me.bbiAvisos.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.bbiAvisos.Caption = " *AVISOS PENDIENTES*"
        Me.bbiAvisos.Id = 149
        Me.bbiAvisos.ImageOptions.SvgImage = CType(resources.GetObject("bbiAvisos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbiAvisos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bbiAvisos.ItemAppearance.Normal.Options.UseFont = True
        Me.bbiAvisos.Name = "bbiAvisos"
        Me.bbiAvisos.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Me.bbiInfoVersion.Caption = "Novedades"
        Me.bbiInfoVersion.Id = 150
        Me.bbiInfoVersion.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.bbiInfoVersion.ImageOptions.SvgImage = CType(resources.GetObject("bbiInfoVersion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbiInfoVersion.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 6.75!)
        Me.bbiInfoVersion.ItemAppearance.Hovered.Options.UseFont = True
        Me.bbiInfoVersion.ItemAppearance.Pressed.Font = New System.Drawing.Font("Segoe UI", 6.75!)
        Me.bbiInfoVersion.ItemAppearance.Pressed.Options.UseFont = True
        Me.bbiInfoVersion.Name = "bbiInfoVersion"
        ToolTipTitleItem5.Text = "Acción:"
        ToolTipItem3.Appearance.Image = CType(resources.GetObject("resource.Image4"), System.Drawing.Image)
        ToolTipItem3.Appearance.Options.UseImage = True
        ToolTipItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem3.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Información Versión"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Abre el Fichero de Información" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de las Actualizaciones Realizadas"
        SuperToolTip2.Items.Add(ToolTipTitleItem5)
        SuperToolTip2.Items.Add(ToolTipItem3)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip2.Items.Add(ToolTipTitleItem6)
        Me.bbiInfoVersion.SuperTip = SuperToolTip2
        Me.btnCoef.Caption = "Coeficientes"
        Me.btnCoef.Id = 151
        Me.btnCoef.ImageOptions.SvgImage = CType(resources.GetObject("btnCoef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCoef.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCoef.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnCoef.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCoef.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCoef.Name = "btnCoef"
        Me.btnEspacios.Caption = "Espacios Eventos"
        Me.btnEspacios.Id = 153
        Me.btnEspacios.ImageOptions.SvgImage = CType(resources.GetObject("btnEspacios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEspacios.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEspacios.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnEspacios.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEspacios.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEspacios.Name = "btnEspacios"
        Me.cmdAgendPend.Caption = "Material Perdido"
        Me.cmdAgendPend.Id = 154
        Me.cmdAgendPend.ImageOptions.SvgImage = CType(resources.GetObject("cmdAgendPend.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAgendPend.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdAgendPend.ItemAppearance.Hovered.Options.UseFont = True
        Me.cmdAgendPend.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdAgendPend.ItemAppearance.Normal.Options.UseFont = True
        Me.cmdAgendPend.Name = "cmdAgendPend"
        Me.btnEventosActivos.Caption = "Control de Eventos"
        Me.btnEventosActivos.Id = 155
        Me.btnEventosActivos.ImageOptions.SvgImage = CType(resources.GetObject("btnEventosActivos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnEventosActivos.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEventosActivos.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnEventosActivos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnEventosActivos.ItemAppearance.Normal.Options.UseFont = True
        Me.btnEventosActivos.Name = "btnEventosActivos"
        Me.btnImportarCRM.Caption = "Importar Eventos Excel"
        Me.btnImportarCRM.Id = 158
        Me.btnImportarCRM.ImageOptions.SvgImage = CType(resources.GetObject("btnImportarCRM.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnImportarCRM.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnImportarCRM.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnImportarCRM.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnImportarCRM.ItemAppearance.Normal.Options.UseFont = True
        Me.btnImportarCRM.Name = "btnImportarCRM"
        Me.btnCalendarioCRM.Caption = "Calendario Eventos"
        Me.btnCalendarioCRM.Id = 159
        Me.btnCalendarioCRM.ImageOptions.SvgImage = CType(resources.GetObject("btnCalendarioCRM.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCalendarioCRM.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCalendarioCRM.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnCalendarioCRM.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCalendarioCRM.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCalendarioCRM.Name = "btnCalendarioCRM"
        Me.btnMultiMedia.Caption = "MultiMedia"
        Me.btnMultiMedia.Id = 160
        Me.btnMultiMedia.ImageOptions.Image = CType(resources.GetObject("btnMultiMedia.ImageOptions.Image"), System.Drawing.Image)
        Me.btnMultiMedia.ImageOptions.LargeImage = CType(resources.GetObject("btnMultiMedia.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnMultiMedia.Name = "btnMultiMedia"
        Me.btnCalhrOper.Caption = "Calendario Operarios"
        Me.btnCalhrOper.Id = 161
        Me.btnCalhrOper.ImageOptions.Image = CType(resources.GetObject("btnCalhrOper.ImageOptions.Image"), System.Drawing.Image)
        Me.btnCalhrOper.ImageOptions.LargeImage = CType(resources.GetObject("btnCalhrOper.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnCalhrOper.Name = "btnCalhrOper"
        Me.btnImpreRec.Caption = "Impresión Recibos"
        Me.btnImpreRec.Id = 163
        Me.btnImpreRec.ImageOptions.Image = CType(resources.GetObject("btnImpreRec.ImageOptions.Image"), System.Drawing.Image)
        Me.btnImpreRec.ImageOptions.LargeImage = CType(resources.GetObject("btnImpreRec.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnImpreRec.Name = "btnImpreRec"
        Me.btnDisponibilidad.Caption = "Disponibilidad de Material"
        Me.btnDisponibilidad.Id = 164
        Me.btnDisponibilidad.ImageOptions.SvgImage = CType(resources.GetObject("btnDisponibilidad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnDisponibilidad.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDisponibilidad.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnDisponibilidad.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnDisponibilidad.ItemAppearance.Normal.Options.UseFont = True
        Me.btnDisponibilidad.Name = "btnDisponibilidad"
        Me.bbiEliminRegula.Caption = "Eliminar Regularizaciones"
        Me.bbiEliminRegula.Id = 166
        Me.bbiEliminRegula.ImageOptions.Image = CType(resources.GetObject("bbiEliminRegula.ImageOptions.Image"), System.Drawing.Image)
        Me.bbiEliminRegula.ImageOptions.LargeImage = CType(resources.GetObject("bbiEliminRegula.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.bbiEliminRegula.ImageOptions.SvgImage = CType(resources.GetObject("bbiEliminRegula.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbiEliminRegula.Name = "bbiEliminRegula"
        Me.btnGoogleCalendar.Caption = "Google Calendario"
        Me.btnGoogleCalendar.Id = 168
        Me.btnGoogleCalendar.ImageOptions.Image = CType(resources.GetObject("btnGoogleCalendar.ImageOptions.Image"), System.Drawing.Image)
        Me.btnGoogleCalendar.ImageOptions.LargeImage = CType(resources.GetObject("btnGoogleCalendar.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnGoogleCalendar.Name = "btnGoogleCalendar"
        Me.btnConcepVaca.Caption = "Conceptos Calendario"
        Me.btnConcepVaca.Id = 170
        Me.btnConcepVaca.ImageOptions.SvgImage = CType(resources.GetObject("btnConcepVaca.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnConcepVaca.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnConcepVaca.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnConcepVaca.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnConcepVaca.ItemAppearance.Normal.Options.UseFont = True
        Me.btnConcepVaca.Name = "btnConcepVaca"
        Me.btnIncidencias.Caption = "Incidencias Usuarios"
        Me.btnIncidencias.Id = 171
        Me.btnIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("btnIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnIncidencias.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnIncidencias.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnIncidencias.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnIncidencias.ItemAppearance.Normal.Options.UseFont = True
        Me.btnIncidencias.Name = "btnIncidencias"
        Me.btnTextoBarra.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.btnTextoBarra.Caption = "..."
        Me.btnTextoBarra.Id = 172
    End Sub

End Class
