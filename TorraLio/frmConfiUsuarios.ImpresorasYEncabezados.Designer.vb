Partial Class frmConfiUsuarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiUsuarios))
        '
        'cboFactuCompra
        '
        Me.cboFactuCompra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFactuCompra.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, 1)})
        Me.cboFactuCompra.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboFactuCompra.Size = New System.Drawing.Size(422, 36)
        Me.cboFactuCompra.TabIndex = 1452
        Me.cboFactuCompra.Tag = ""
        '
        'cboFactuVentas
        '
        Me.cboFactuVentas.Location = New System.Drawing.Point(1, 112)
        Me.cboFactuVentas.Name = "cboFactuVentas"
        Me.cboFactuVentas.Properties.AdvancedModeOptions.Label = "Facturas Clientes:"
        Me.cboFactuVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFactuVentas.Properties.Appearance.Options.UseFont = True
        Me.cboFactuVentas.Properties.AutoHeight = False
        Me.cboFactuVentas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboFactuVentas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFactuVentas.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, 1)})
        Me.cboFactuVentas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboFactuVentas.Size = New System.Drawing.Size(422, 36)
        Me.cboFactuVentas.TabIndex = 1451
        Me.cboFactuVentas.Tag = ""
        '
        'cboAlbaCompra
        '
        Me.cboAlbaCompra.Location = New System.Drawing.Point(424, 75)
        Me.cboAlbaCompra.Name = "cboAlbaCompra"
        Me.cboAlbaCompra.Properties.AdvancedModeOptions.Label = "Albaranes Proveedores:"
        Me.cboAlbaCompra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAlbaCompra.Properties.Appearance.Options.UseFont = True
        Me.cboAlbaCompra.Properties.AutoHeight = False
        Me.cboAlbaCompra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboAlbaCompra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAlbaCompra.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, 1)})
        Me.cboAlbaCompra.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboAlbaCompra.Size = New System.Drawing.Size(422, 36)
        Me.cboAlbaCompra.TabIndex = 1450
        Me.cboAlbaCompra.Tag = ""
        '
        'cboAlbaVentas
        '
        Me.cboAlbaVentas.Location = New System.Drawing.Point(1, 75)
        Me.cboAlbaVentas.Name = "cboAlbaVentas"
        Me.cboAlbaVentas.Properties.AdvancedModeOptions.Label = "Albaranes Clientes:"
        Me.cboAlbaVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAlbaVentas.Properties.Appearance.Options.UseFont = True
        Me.cboAlbaVentas.Properties.AutoHeight = False
        Me.cboAlbaVentas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboAlbaVentas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAlbaVentas.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, 1)})
        Me.cboAlbaVentas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboAlbaVentas.Size = New System.Drawing.Size(422, 36)
        Me.cboAlbaVentas.TabIndex = 1449
        Me.cboAlbaVentas.Tag = ""
        '
        'cboPedidoCompras
        '
        Me.cboPedidoCompras.Location = New System.Drawing.Point(424, 38)
        Me.cboPedidoCompras.Name = "cboPedidoCompras"
        Me.cboPedidoCompras.Properties.AdvancedModeOptions.Label = "Pedidos Proveedores:"
        Me.cboPedidoCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPedidoCompras.Properties.Appearance.Options.UseFont = True
        Me.cboPedidoCompras.Properties.AutoHeight = False
        Me.cboPedidoCompras.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboPedidoCompras.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPedidoCompras.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, 1)})
        Me.cboPedidoCompras.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboPedidoCompras.Size = New System.Drawing.Size(422, 36)
        Me.cboPedidoCompras.TabIndex = 1448
        Me.cboPedidoCompras.Tag = ""
        '
        'cboPediVentas
        '
        Me.cboPediVentas.Location = New System.Drawing.Point(1, 38)
        Me.cboPediVentas.Name = "cboPediVentas"
        Me.cboPediVentas.Properties.AdvancedModeOptions.Label = "Pedidos Clientes:"
        Me.cboPediVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPediVentas.Properties.Appearance.Options.UseFont = True
        Me.cboPediVentas.Properties.AutoHeight = False
        Me.cboPediVentas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboPediVentas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPediVentas.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, 1)})
        Me.cboPediVentas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboPediVentas.Size = New System.Drawing.Size(422, 36)
        Me.cboPediVentas.TabIndex = 1447
        Me.cboPediVentas.Tag = ""
        '
        'cboPresuCompras
        '
        Me.cboPresuCompras.Location = New System.Drawing.Point(424, 1)
        Me.cboPresuCompras.Name = "cboPresuCompras"
        Me.cboPresuCompras.Properties.AdvancedModeOptions.Label = "Presupuestos Proveedores:"
        Me.cboPresuCompras.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPresuCompras.Properties.Appearance.Options.UseFont = True
        Me.cboPresuCompras.Properties.AutoHeight = False
        Me.cboPresuCompras.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboPresuCompras.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPresuCompras.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, 1)})
        Me.cboPresuCompras.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboPresuCompras.Size = New System.Drawing.Size(422, 36)
        Me.cboPresuCompras.TabIndex = 1446
        Me.cboPresuCompras.Tag = ""
        '
        'cboPresuVentas
        '
        Me.cboPresuVentas.Location = New System.Drawing.Point(1, 1)
        Me.cboPresuVentas.Name = "cboPresuVentas"
        Me.cboPresuVentas.Properties.AdvancedModeOptions.Label = "Presupuestos Clientes:"
        Me.cboPresuVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPresuVentas.Properties.Appearance.Options.UseFont = True
        Me.cboPresuVentas.Properties.AutoHeight = False
        Me.cboPresuVentas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboPresuVentas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboPresuVentas.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", Nothing, 1)})
        Me.cboPresuVentas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboPresuVentas.Size = New System.Drawing.Size(422, 36)
        Me.cboPresuVentas.TabIndex = 1445
        Me.cboPresuVentas.Tag = ""
        '
        'TamImpresoras
        '
        Me.TamImpresoras.Caption = " Impresoras"
        Me.TamImpresoras.Controls.Add(Me.PanelControl9)
        Me.TamImpresoras.ImageOptions.SvgImage = CType(resources.GetObject("TamImpresoras.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TamImpresoras.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TamImpresoras.Name = "TamImpresoras"
        Me.TamImpresoras.Size = New System.Drawing.Size(877, 589)
        '
        'PanelControl9
        '
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.cboPresuVentas)
        Me.PanelControl9.Controls.Add(Me.LabelControl46)
        Me.PanelControl9.Controls.Add(Me.cboPresuCompras)
        Me.PanelControl9.Controls.Add(Me.cboRestoDocu)
        Me.PanelControl9.Controls.Add(Me.cboPediVentas)
        Me.PanelControl9.Controls.Add(Me.cboPedidoCompras)
        Me.PanelControl9.Controls.Add(Me.cboEtiqueta)
        Me.PanelControl9.Controls.Add(Me.cboAlbaVentas)
        Me.PanelControl9.Controls.Add(Me.cboFactuCompra)
        Me.PanelControl9.Controls.Add(Me.cboAlbaCompra)
        Me.PanelControl9.Controls.Add(Me.cboFactuVentas)
        Me.PanelControl9.Location = New System.Drawing.Point(12, 12)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(847, 223)
        Me.PanelControl9.TabIndex = 1458
        '
        'memReclamImpago2
        '
        Me.memReclamImpago2.EditValue = resources.GetString("memReclamImpago2.EditValue")
        Me.memReclamImpago2.Location = New System.Drawing.Point(410, 109)
        Me.memReclamImpago2.Name = "memReclamImpago2"
        Me.memReclamImpago2.Properties.AdvancedModeOptions.Label = "Reclamaciones de Impagados (Mensaje):"
        Me.memReclamImpago2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memReclamImpago2.Properties.Appearance.Options.UseFont = True
        Me.memReclamImpago2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memReclamImpago2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memReclamImpago2.Size = New System.Drawing.Size(464, 209)
        Me.memReclamImpago2.TabIndex = 1834
        Me.memReclamImpago2.Tag = ""
        '
        'memReclamImpago1
        '
        Me.memReclamImpago1.EditValue = "RECLAMACIÓN IMPAGOS"
        Me.memReclamImpago1.Location = New System.Drawing.Point(410, 30)
        Me.memReclamImpago1.Name = "memReclamImpago1"
        Me.memReclamImpago1.Properties.AdvancedModeOptions.Label = "Reclamaciones de Impagados (Título):"
        Me.memReclamImpago1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memReclamImpago1.Properties.Appearance.Options.UseFont = True
        Me.memReclamImpago1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memReclamImpago1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memReclamImpago1.Size = New System.Drawing.Size(464, 78)
        Me.memReclamImpago1.TabIndex = 1832
        Me.memReclamImpago1.Tag = ""
        '
        'MemReclamaciones
        '
        Me.MemReclamaciones.EditValue = resources.GetString("MemReclamaciones.EditValue")
        Me.MemReclamaciones.Location = New System.Drawing.Point(410, 361)
        Me.MemReclamaciones.Name = "MemReclamaciones"
        Me.MemReclamaciones.Properties.AdvancedModeOptions.Label = "Reclamaciones Devolución Material:"
        Me.MemReclamaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MemReclamaciones.Properties.Appearance.Options.UseFont = True
        Me.MemReclamaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MemReclamaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MemReclamaciones.Size = New System.Drawing.Size(464, 137)
        Me.MemReclamaciones.TabIndex = 1830
        Me.MemReclamaciones.Tag = ""
        '
        'LabelControl79
        '
        Me.LabelControl79.AccessibleName = "COLORSKIN"
        Me.LabelControl79.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl79.Appearance.Options.UseFont = True
        Me.LabelControl79.Appearance.Options.UseTextOptions = True
        Me.LabelControl79.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl79.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl79.Location = New System.Drawing.Point(410, 1)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(464, 28)
        Me.LabelControl79.TabIndex = 1829
        Me.LabelControl79.Text = "Otros Encabezados:"
        '
        'LabelControl64
        '
        Me.LabelControl64.AccessibleName = "COLORSKIN"
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.Appearance.Options.UseTextOptions = True
        Me.LabelControl64.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl64.Location = New System.Drawing.Point(1, 1)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(408, 28)
        Me.LabelControl64.TabIndex = 1828
        Me.LabelControl64.Text = "Encabezados Documentos de Facturación:"
        '
        'txtSinOtroParti
        '
        Me.txtSinOtroParti.Location = New System.Drawing.Point(1, 140)
        Me.txtSinOtroParti.Name = "txtSinOtroParti"
        Me.txtSinOtroParti.Properties.AdvancedModeOptions.Label = "(Sin otro particular reciba un saludo de:)"
        Me.txtSinOtroParti.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSinOtroParti.Properties.Appearance.Options.UseFont = True
        Me.txtSinOtroParti.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSinOtroParti.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSinOtroParti.Size = New System.Drawing.Size(408, 36)
        Me.txtSinOtroParti.TabIndex = 1806
        Me.txtSinOtroParti.Tag = ""
        '
        'txtLeAdjuntamos
        '
        Me.txtLeAdjuntamos.Location = New System.Drawing.Point(1, 67)
        Me.txtLeAdjuntamos.Name = "txtLeAdjuntamos"
        Me.txtLeAdjuntamos.Properties.AdvancedModeOptions.Label = "(Le adjuntamos)"
        Me.txtLeAdjuntamos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeAdjuntamos.Properties.Appearance.Options.UseFont = True
        Me.txtLeAdjuntamos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLeAdjuntamos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLeAdjuntamos.Size = New System.Drawing.Size(408, 36)
        Me.txtLeAdjuntamos.TabIndex = 1804
        Me.txtLeAdjuntamos.Tag = ""
        '
        'txtDepaComercial
        '
        Me.txtDepaComercial.EditValue = ""
        Me.txtDepaComercial.Location = New System.Drawing.Point(1, 103)
        Me.txtDepaComercial.Name = "txtDepaComercial"
        Me.txtDepaComercial.Properties.AdvancedModeOptions.Label = "(Departamento comercial.)"
        Me.txtDepaComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDepaComercial.Properties.Appearance.Options.UseFont = True
        Me.txtDepaComercial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDepaComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDepaComercial.Size = New System.Drawing.Size(408, 36)
        Me.txtDepaComercial.TabIndex = 1808
        Me.txtDepaComercial.Tag = ""
        '
        'TabEncabezados
        '
        Me.TabEncabezados.Caption = "Encabezados"
        Me.TabEncabezados.Controls.Add(Me.LabelControl2)
        Me.TabEncabezados.Controls.Add(Me.LabelControl1)
        Me.TabEncabezados.Controls.Add(Me.memReclamImpago2)
        Me.TabEncabezados.Controls.Add(Me.memReclamImpago1)
        Me.TabEncabezados.Controls.Add(Me.MemReclamaciones)
        Me.TabEncabezados.Controls.Add(Me.LabelControl79)
        Me.TabEncabezados.Controls.Add(Me.LabelControl64)
        Me.TabEncabezados.Controls.Add(Me.txtSinOtroParti)
        Me.TabEncabezados.Controls.Add(Me.txtLeAdjuntamos)
        Me.TabEncabezados.Controls.Add(Me.txtDepaComercial)
        Me.TabEncabezados.Controls.Add(Me.txtResumenEventos)
        Me.TabEncabezados.Controls.Add(Me.txtAlaAtencion)
        Me.TabEncabezados.Controls.Add(Me.txtAvisoProxEvento)
        Me.TabEncabezados.Controls.Add(Me.txtPresupuesto)
        Me.TabEncabezados.Controls.Add(Me.txtDeAlquiler)
        Me.TabEncabezados.Controls.Add(Me.txtPedido)
        Me.TabEncabezados.Controls.Add(Me.txtDeVenta)
        Me.TabEncabezados.Controls.Add(Me.txtAlbaran)
        Me.TabEncabezados.Controls.Add(Me.txtDeCompra)
        Me.TabEncabezados.Controls.Add(Me.txtFactura)
        Me.TabEncabezados.ImageOptions.SvgImage = CType(resources.GetObject("TabEncabezados.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabEncabezados.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabEncabezados.Name = "TabEncabezados"
        Me.TabEncabezados.Size = New System.Drawing.Size(877, 589)
        '
        'LabelControl2
        '
        Me.LabelControl2.AccessibleName = "COLORSKIN"
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(0, 499)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(874, 90)
        Me.LabelControl2.TabIndex = 2482
        '
        'LabelControl1
        '
        Me.LabelControl1.AccessibleName = "COLORSKIN"
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Location = New System.Drawing.Point(1, 177)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(408, 25)
        Me.LabelControl1.TabIndex = 1836
        Me.LabelControl1.Text = "Documentos:"
        '
        'txtResumenEventos
        '
        Me.txtResumenEventos.Location = New System.Drawing.Point(1, 203)
        Me.txtResumenEventos.Name = "txtResumenEventos"
        Me.txtResumenEventos.Properties.AdvancedModeOptions.Label = "(Resumen Eventos)"
        Me.txtResumenEventos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtResumenEventos.Properties.Appearance.Options.UseFont = True
        Me.txtResumenEventos.Properties.AutoHeight = False
        Me.txtResumenEventos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtResumenEventos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtResumenEventos.Size = New System.Drawing.Size(408, 36)
        Me.txtResumenEventos.TabIndex = 1826
        '
        'txtAlaAtencion
        '
        Me.txtAlaAtencion.Location = New System.Drawing.Point(1, 30)
        Me.txtAlaAtencion.Name = "txtAlaAtencion"
        Me.txtAlaAtencion.Properties.AdvancedModeOptions.Label = "(A la atención de:)"
        Me.txtAlaAtencion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlaAtencion.Properties.Appearance.Options.UseFont = True
        Me.txtAlaAtencion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAlaAtencion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlaAtencion.Size = New System.Drawing.Size(408, 36)
        Me.txtAlaAtencion.TabIndex = 1802
        Me.txtAlaAtencion.Tag = ""
        '
        'txtAvisoProxEvento
        '
        Me.txtAvisoProxEvento.Location = New System.Drawing.Point(410, 319)
        Me.txtAvisoProxEvento.Name = "txtAvisoProxEvento"
        Me.txtAvisoProxEvento.Properties.AdvancedModeOptions.Label = "(Le Avisamos del Próximo Evento)"
        Me.txtAvisoProxEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvisoProxEvento.Properties.Appearance.Options.UseFont = True
        Me.txtAvisoProxEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAvisoProxEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAvisoProxEvento.Size = New System.Drawing.Size(464, 41)
        Me.txtAvisoProxEvento.TabIndex = 1824
        Me.txtAvisoProxEvento.Tag = ""
        '
        'txtPresupuesto
        '
        Me.txtPresupuesto.Location = New System.Drawing.Point(1, 240)
        Me.txtPresupuesto.Name = "txtPresupuesto"
        Me.txtPresupuesto.Properties.AdvancedModeOptions.Label = "(Presupuesto)"
        Me.txtPresupuesto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPresupuesto.Properties.Appearance.Options.UseFont = True
        Me.txtPresupuesto.Properties.AutoHeight = False
        Me.txtPresupuesto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPresupuesto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPresupuesto.Size = New System.Drawing.Size(408, 36)
        Me.txtPresupuesto.TabIndex = 1811
        '
        'txtDeAlquiler
        '
        Me.txtDeAlquiler.Location = New System.Drawing.Point(1, 462)
        Me.txtDeAlquiler.Name = "txtDeAlquiler"
        Me.txtDeAlquiler.Properties.AdvancedModeOptions.Label = "(de Alquiler)"
        Me.txtDeAlquiler.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeAlquiler.Properties.Appearance.Options.UseFont = True
        Me.txtDeAlquiler.Properties.AutoHeight = False
        Me.txtDeAlquiler.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDeAlquiler.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDeAlquiler.Size = New System.Drawing.Size(408, 36)
        Me.txtDeAlquiler.TabIndex = 1823
        '
        'txtPedido
        '
        Me.txtPedido.Location = New System.Drawing.Point(1, 277)
        Me.txtPedido.Name = "txtPedido"
        Me.txtPedido.Properties.AdvancedModeOptions.Label = "(Pedido)"
        Me.txtPedido.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPedido.Properties.Appearance.Options.UseFont = True
        Me.txtPedido.Properties.AutoHeight = False
        Me.txtPedido.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPedido.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPedido.Size = New System.Drawing.Size(408, 36)
        Me.txtPedido.TabIndex = 1813
        '
        'txtDeVenta
        '
        Me.txtDeVenta.Location = New System.Drawing.Point(1, 425)
        Me.txtDeVenta.Name = "txtDeVenta"
        Me.txtDeVenta.Properties.AdvancedModeOptions.Label = "(de Venta)"
        Me.txtDeVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeVenta.Properties.Appearance.Options.UseFont = True
        Me.txtDeVenta.Properties.AutoHeight = False
        Me.txtDeVenta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDeVenta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDeVenta.Size = New System.Drawing.Size(408, 36)
        Me.txtDeVenta.TabIndex = 1821
        '
        'txtAlbaran
        '
        Me.txtAlbaran.Location = New System.Drawing.Point(1, 314)
        Me.txtAlbaran.Name = "txtAlbaran"
        Me.txtAlbaran.Properties.AdvancedModeOptions.Label = "(Albarán)"
        Me.txtAlbaran.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlbaran.Properties.Appearance.Options.UseFont = True
        Me.txtAlbaran.Properties.AutoHeight = False
        Me.txtAlbaran.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAlbaran.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlbaran.Size = New System.Drawing.Size(408, 36)
        Me.txtAlbaran.TabIndex = 1815
        '
        'txtDeCompra
        '
        Me.txtDeCompra.Location = New System.Drawing.Point(1, 388)
        Me.txtDeCompra.Name = "txtDeCompra"
        Me.txtDeCompra.Properties.AdvancedModeOptions.Label = "(de Compra)"
        Me.txtDeCompra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeCompra.Properties.Appearance.Options.UseFont = True
        Me.txtDeCompra.Properties.AutoHeight = False
        Me.txtDeCompra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDeCompra.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDeCompra.Size = New System.Drawing.Size(408, 36)
        Me.txtDeCompra.TabIndex = 1819
        '
        'txtFactura
        '
        Me.txtFactura.Location = New System.Drawing.Point(1, 351)
        Me.txtFactura.Name = "txtFactura"
        Me.txtFactura.Properties.AdvancedModeOptions.Label = "(Factura)"
        Me.txtFactura.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFactura.Properties.Appearance.Options.UseFont = True
        Me.txtFactura.Properties.AutoHeight = False
        Me.txtFactura.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtFactura.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFactura.Size = New System.Drawing.Size(408, 36)
        Me.txtFactura.TabIndex = 1817
        '
        'chkGoogleCalendario
        '
        Me.chkGoogleCalendario.Enabled = False
        Me.chkGoogleCalendario.Location = New System.Drawing.Point(12, 12)
        Me.chkGoogleCalendario.Name = "chkGoogleCalendario"
        Me.chkGoogleCalendario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGoogleCalendario.Properties.Appearance.Options.UseFont = True
        Me.chkGoogleCalendario.Properties.Appearance.Options.UseTextOptions = True
        Me.chkGoogleCalendario.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkGoogleCalendario.Properties.AutoHeight = False
        Me.chkGoogleCalendario.Properties.Caption = "(1) - Conectar el C.R.M. con el Calendario de Google"
        Me.chkGoogleCalendario.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkGoogleCalendario.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkGoogleCalendario.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkGoogleCalendario.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkGoogleCalendario.Size = New System.Drawing.Size(382, 30)
        Me.chkGoogleCalendario.TabIndex = 1758
        Me.chkGoogleCalendario.Tag = "Admin"
        '
        'nbGuardar
        '
        Me.nbGuardar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbGuardar.Caption = "Guardar y Salir"
        Me.nbGuardar.ImageOptions.SvgImage = CType(resources.GetObject("nbGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbGuardar.Name = "nbGuardar"
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        Me.TileNavCategory2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavPane2
        '
        Me.TileNavPane2.Buttons.Add(Me.nbGuardar)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(0, 0)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(136, 30)
        Me.TileNavPane2.TabIndex = 1722
        Me.TileNavPane2.Text = "1"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.txtClaveAdmin)
        Me.PanelControl2.Controls.Add(Me.TileNavPane2)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(877, 49)
        Me.PanelControl2.TabIndex = 1796
        '
        'txtClaveAdmin
        '
        Me.txtClaveAdmin.EditValue = ""
        Me.txtClaveAdmin.Location = New System.Drawing.Point(678, 3)
        Me.txtClaveAdmin.Name = "txtClaveAdmin"
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.Label = "CONTRASEÑA ADMINISTRADOR:"
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClaveAdmin.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtClaveAdmin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClaveAdmin.Properties.Appearance.Options.UseFont = True
        Me.txtClaveAdmin.Properties.AutoHeight = False
        Me.txtClaveAdmin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtClaveAdmin.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClaveAdmin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtClaveAdmin.Size = New System.Drawing.Size(196, 40)
        Me.txtClaveAdmin.TabIndex = 1765
        '
        'tabAlquiler
        '
        Me.tabAlquiler.Caption = " Control Alquiler"
        Me.tabAlquiler.Controls.Add(Me.PanelControl7)
        Me.tabAlquiler.ImageOptions.SvgImage = CType(resources.GetObject("tabAlquiler.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.tabAlquiler.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.tabAlquiler.Name = "tabAlquiler"
        Me.tabAlquiler.Size = New System.Drawing.Size(877, 589)
        '
        'PanelControl7
        '
        Me.PanelControl7.AccessibleName = "COLORSKIN"
        Me.PanelControl7.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl7.Controls.Add(Me.chkAutoDevEan)
        Me.PanelControl7.Controls.Add(Me.PanelControl8)
        Me.PanelControl7.Controls.Add(Me.chkIncluirPre)
        Me.PanelControl7.Controls.Add(Me.chkDesglosarDiasFMD)
        Me.PanelControl7.Controls.Add(Me.chkInfoFecFinalPedProv)
        Me.PanelControl7.Controls.Add(Me.chkUsarFechaRecyDev)
        Me.PanelControl7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl7.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(877, 589)
        Me.PanelControl7.TabIndex = 1775
        '
        'PanelControl8
        '
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.LabelControl38)
        Me.PanelControl8.Controls.Add(Me.txtAvisoEmailSalMat)
        Me.PanelControl8.Controls.Add(Me.txtAvisoEmailEntMat)
        Me.PanelControl8.Location = New System.Drawing.Point(12, 141)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(714, 160)
        Me.PanelControl8.TabIndex = 1775
        '
        'LabelControl38
        '
        Me.LabelControl38.AccessibleName = "COLORSKIN"
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Appearance.Options.UseTextOptions = True
        Me.LabelControl38.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.LabelControl38.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl38.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(715, 28)
        Me.LabelControl38.TabIndex = 1773
        Me.LabelControl38.Text = "(5) - Aviso por E-mail de la Entrada y Salida de Material:                                         NOTA:  Separe por una coma las Direcciones de Correo"
        '
        'txtAvisoEmailSalMat
        '
        Me.txtAvisoEmailSalMat.Location = New System.Drawing.Point(1, 30)
        Me.txtAvisoEmailSalMat.Name = "txtAvisoEmailSalMat"
        Me.txtAvisoEmailSalMat.Properties.AdvancedModeOptions.Label = "Cuentas de Correo - Salida de Material:"
        Me.txtAvisoEmailSalMat.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvisoEmailSalMat.Properties.Appearance.Options.UseFont = True
        Me.txtAvisoEmailSalMat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAvisoEmailSalMat.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAvisoEmailSalMat.Size = New System.Drawing.Size(712, 64)
        Me.txtAvisoEmailSalMat.TabIndex = 1769
        '
        'txtAvisoEmailEntMat
        '
        Me.txtAvisoEmailEntMat.Location = New System.Drawing.Point(1, 95)
        Me.txtAvisoEmailEntMat.Name = "txtAvisoEmailEntMat"
        Me.txtAvisoEmailEntMat.Properties.AdvancedModeOptions.Label = "Cuentas de Correo - Devolución de Material:"
        Me.txtAvisoEmailEntMat.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvisoEmailEntMat.Properties.Appearance.Options.UseFont = True
        Me.txtAvisoEmailEntMat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAvisoEmailEntMat.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAvisoEmailEntMat.Size = New System.Drawing.Size(712, 64)
        Me.txtAvisoEmailEntMat.TabIndex = 1770
        '
        'chkIncluirPre
        '
        Me.chkIncluirPre.Location = New System.Drawing.Point(12, 43)
        Me.chkIncluirPre.Name = "chkIncluirPre"
        Me.chkIncluirPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluirPre.Properties.Appearance.Options.UseFont = True
        Me.chkIncluirPre.Properties.Appearance.Options.UseTextOptions = True
        Me.chkIncluirPre.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkIncluirPre.Properties.AutoHeight = False
        Me.chkIncluirPre.Properties.Caption = "(2) - Incluir Presupuestos Confirmados"
        Me.chkIncluirPre.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkIncluirPre.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkIncluirPre.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkIncluirPre.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkIncluirPre.Size = New System.Drawing.Size(440, 30)
        Me.chkIncluirPre.TabIndex = 1765
        Me.chkIncluirPre.Tag = ""
        '
        'chkDesglosarDiasFMD
        '
        Me.chkDesglosarDiasFMD.Location = New System.Drawing.Point(12, 74)
        Me.chkDesglosarDiasFMD.Name = "chkDesglosarDiasFMD"
        Me.chkDesglosarDiasFMD.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDesglosarDiasFMD.Properties.Appearance.Options.UseFont = True
    End Sub

End Class
