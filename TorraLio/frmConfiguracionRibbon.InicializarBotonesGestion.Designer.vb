Partial Class frmConfiguracionRibbon
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguracionRibbon))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.btnPartEstad.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPartEstad.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPartEstad.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPartEstad.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPartEstad.Name = "btnPartEstad"
        '
        'btnGruposRef
        '
        Me.btnGruposRef.Caption = "Grupos Referencias"
        Me.btnGruposRef.Id = 23
        Me.btnGruposRef.ImageOptions.SvgImage = CType(resources.GetObject("btnGruposRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnGruposRef.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGruposRef.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnGruposRef.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnGruposRef.ItemAppearance.Normal.Options.UseFont = True
        Me.btnGruposRef.Name = "btnGruposRef"
        '
        'btnSubGruposRef
        '
        Me.btnSubGruposRef.Caption = "SubGrupos Referencias"
        Me.btnSubGruposRef.Id = 24
        Me.btnSubGruposRef.ImageOptions.SvgImage = CType(resources.GetObject("btnSubGruposRef.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnSubGruposRef.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSubGruposRef.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnSubGruposRef.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnSubGruposRef.ItemAppearance.Normal.Options.UseFont = True
        Me.btnSubGruposRef.Name = "btnSubGruposRef"
        '
        'btnAlmacenes
        '
        Me.btnAlmacenes.Caption = "Delegaciones Almacenes"
        Me.btnAlmacenes.Id = 25
        Me.btnAlmacenes.ImageOptions.SvgImage = CType(resources.GetObject("btnAlmacenes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAlmacenes.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlmacenes.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAlmacenes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlmacenes.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAlmacenes.Name = "btnAlmacenes"
        '
        'btnPresupuestosV
        '
        Me.btnPresupuestosV.Caption = "Presupuestos"
        Me.btnPresupuestosV.Id = 26
        Me.btnPresupuestosV.ImageOptions.SvgImage = CType(resources.GetObject("btnPresupuestosV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPresupuestosV.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPresupuestosV.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPresupuestosV.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPresupuestosV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPresupuestosV.Name = "btnPresupuestosV"
        '
        'btnPedidosV
        '
        Me.btnPedidosV.Caption = "Pedidos"
        Me.btnPedidosV.Id = 27
        Me.btnPedidosV.ImageOptions.SvgImage = CType(resources.GetObject("btnPedidosV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPedidosV.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPedidosV.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPedidosV.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPedidosV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPedidosV.Name = "btnPedidosV"
        '
        'btnAlbaranesV
        '
        Me.btnAlbaranesV.Caption = "Albaranes"
        Me.btnAlbaranesV.Id = 28
        Me.btnAlbaranesV.ImageOptions.SvgImage = CType(resources.GetObject("btnAlbaranesV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAlbaranesV.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlbaranesV.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAlbaranesV.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlbaranesV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAlbaranesV.Name = "btnAlbaranesV"
        '
        'btnFacturasV
        '
        Me.btnFacturasV.Caption = "Facturas"
        Me.btnFacturasV.Id = 29
        Me.btnFacturasV.ImageOptions.SvgImage = CType(resources.GetObject("btnFacturasV.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFacturasV.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFacturasV.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnFacturasV.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFacturasV.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFacturasV.Name = "btnFacturasV"
        '
        'btnOrdenRepar
        '
        Me.btnOrdenRepar.Caption = "S.A.T."
        Me.btnOrdenRepar.Id = 33
        Me.btnOrdenRepar.ImageOptions.SvgImage = CType(resources.GetObject("btnOrdenRepar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOrdenRepar.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOrdenRepar.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnOrdenRepar.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnOrdenRepar.ItemAppearance.Normal.Options.UseFont = True
        Me.btnOrdenRepar.Name = "btnOrdenRepar"
        '
        'btnPresupuestosC
        '
        Me.btnPresupuestosC.Caption = "Presupuestos"
        Me.btnPresupuestosC.Id = 34
        Me.btnPresupuestosC.ImageOptions.SvgImage = CType(resources.GetObject("btnPresupuestosC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPresupuestosC.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPresupuestosC.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPresupuestosC.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPresupuestosC.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPresupuestosC.Name = "btnPresupuestosC"
        '
        'btnPedidosC
        '
        Me.btnPedidosC.Caption = "Pedidos"
        Me.btnPedidosC.Id = 35
        Me.btnPedidosC.ImageOptions.SvgImage = CType(resources.GetObject("btnPedidosC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnPedidosC.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPedidosC.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnPedidosC.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnPedidosC.ItemAppearance.Normal.Options.UseFont = True
        Me.btnPedidosC.Name = "btnPedidosC"
        '
        'btnAlbaranesC
        '
        Me.btnAlbaranesC.Caption = "Albaranes"
        Me.btnAlbaranesC.Id = 36
        Me.btnAlbaranesC.ImageOptions.SvgImage = CType(resources.GetObject("btnAlbaranesC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnAlbaranesC.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlbaranesC.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnAlbaranesC.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnAlbaranesC.ItemAppearance.Normal.Options.UseFont = True
        Me.btnAlbaranesC.Name = "btnAlbaranesC"
        '
        'btnFacturasC
        '
        Me.btnFacturasC.Caption = "Facturas"
        Me.btnFacturasC.Id = 37
        Me.btnFacturasC.ImageOptions.SvgImage = CType(resources.GetObject("btnFacturasC.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFacturasC.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFacturasC.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnFacturasC.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnFacturasC.ItemAppearance.Normal.Options.UseFont = True
        Me.btnFacturasC.Name = "btnFacturasC"
        '
        'btnTesoreriaCli
        '
        Me.btnTesoreriaCli.Caption = "Tesorería Clientes"
        Me.btnTesoreriaCli.Id = 38
        Me.btnTesoreriaCli.ImageOptions.SvgImage = CType(resources.GetObject("btnTesoreriaCli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTesoreriaCli.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTesoreriaCli.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnTesoreriaCli.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTesoreriaCli.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTesoreriaCli.Name = "btnTesoreriaCli"
        '
        'btnTesoreriaPro
        '
        Me.btnTesoreriaPro.Caption = "Tesorería Proveedores"
        Me.btnTesoreriaPro.Id = 39
        Me.btnTesoreriaPro.ImageOptions.SvgImage = CType(resources.GetObject("btnTesoreriaPro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTesoreriaPro.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTesoreriaPro.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnTesoreriaPro.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnTesoreriaPro.ItemAppearance.Normal.Options.UseFont = True
        Me.btnTesoreriaPro.Name = "btnTesoreriaPro"
        '
        'btnRemesaPagare
        '
        Me.btnRemesaPagare.Caption = "Remesas Documentos"
        Me.btnRemesaPagare.Id = 40
        Me.btnRemesaPagare.ImageOptions.SvgImage = CType(resources.GetObject("btnRemesaPagare.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRemesaPagare.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRemesaPagare.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnRemesaPagare.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRemesaPagare.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRemesaPagare.Name = "btnRemesaPagare"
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
    End Sub

End Class
