Partial Class frmArticulos
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmArticulos))
        CType(Me.nbIncidencias, DevExpress.XtraBars.Navigation.NavElement).ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbIncidencias.Name = "nbIncidencias"
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl4.TabIndex = 1394
        Me.txtStockReal.EditValue = 0
        Me.txtStockReal.Enabled = False
        Me.txtStockReal.EnterMoveNextControl = True
        Me.txtStockReal.Location = New System.Drawing.Point(1092, 74)
        Me.txtStockReal.Name = "txtStockReal"
        Me.txtStockReal.Properties.AccessibleName = "Entero"
        Me.txtStockReal.Properties.AdvancedModeOptions.Label = "Stock:"
        Me.txtStockReal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStockReal.Properties.Appearance.Options.UseFont = True
        Me.txtStockReal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtStockReal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtStockReal.Properties.AutoHeight = False
        Me.txtStockReal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtStockReal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtStockReal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtStockReal.Properties.MaskSettings.Set("mask", "d")
        Me.txtStockReal.Properties.ReadOnly = True
        Me.txtStockReal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtStockReal.Size = New System.Drawing.Size(59, 36)
        Me.txtStockReal.TabIndex = 1793
        Me.txtStockReal.Tag = ""
        Me.txtStockReal.ToolTipTitle = "Stock"
        Me.txtRutaImagen.EditValue = ""
        Me.txtRutaImagen.EnterMoveNextControl = True
        Me.txtRutaImagen.Location = New System.Drawing.Point(85, 32)
        Me.txtRutaImagen.Name = "txtRutaImagen"
        Me.txtRutaImagen.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtRutaImagen.Properties.Appearance.Options.UseBorderColor = True
        Me.txtRutaImagen.Size = New System.Drawing.Size(75, 28)
        Me.txtRutaImagen.TabIndex = 916
        Me.txtRutaImagen.Tag = "strRutaImagen"
        Me.txtRutaImagen.ToolTipTitle = "Ruta Imagen"
        Me.PanelCabecera.AccessibleName = "COLORSKIN"
        Me.PanelCabecera.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCabecera.Controls.Add(Me.NavigationFrame1)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCabecera.Location = New System.Drawing.Point(15, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1908, 890)
        Me.PanelCabecera.TabIndex = 2530
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage1)
        Me.NavigationFrame1.Controls.Add(Me.NavigationPage2)
        Me.NavigationFrame1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationFrame1.Location = New System.Drawing.Point(0, 0)
        Me.NavigationFrame1.Name = "NavigationFrame1"
        Me.NavigationFrame1.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationFrame1.SelectedPage = Me.NavigationPage1
        Me.NavigationFrame1.Size = New System.Drawing.Size(1908, 890)
        Me.NavigationFrame1.TabIndex = 2516
        Me.NavigationFrame1.Text = "NavigationFrame1"
        Me.NavigationFrame1.TransitionAnimationProperties.FrameCount = 1
        Me.NavigationFrame1.TransitionAnimationProperties.FrameInterval = 5
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.CtlBuscarArticulos1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1908, 890)
        Me.CtlBuscarArticulos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBuscarArticulos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBuscarArticulos1.Name = "CtlBuscarArticulos1"
        Me.CtlBuscarArticulos1.Size = New System.Drawing.Size(1908, 890)
        Me.CtlBuscarArticulos1.TabIndex = 0
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.TabCabecera)
        Me.NavigationPage2.Controls.Add(Me.PanelControl6)
        Me.NavigationPage2.Controls.Add(Me.PanelControl5)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1908, 890)
        Me.TabCabecera.Controls.Add(Me.TabArticulo)
        Me.TabCabecera.Controls.Add(Me.TabMovimientos)
        Me.TabCabecera.Controls.Add(Me.TabRentabilidad)
        Me.TabCabecera.Controls.Add(Me.TabImagenes)
        Me.TabCabecera.Controls.Add(Me.TabVisor)
        Me.TabCabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCabecera.Location = New System.Drawing.Point(0, 184)
        Me.TabCabecera.Name = "TabCabecera"
        Me.TabCabecera.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        CType(Me.TabCabecera, DevExpress.XtraBars.Navigation.NavigationFrame).Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabArticulo, Me.TabMovimientos, Me.TabRentabilidad, Me.TabImagenes, Me.TabVisor})
        Me.TabCabecera.RegularSize = New System.Drawing.Size(1908, 706)
        Me.TabCabecera.SelectedPage = Me.TabArticulo
        Me.TabCabecera.Size = New System.Drawing.Size(1908, 706)
        Me.TabCabecera.TabIndex = 2515
        Me.TabCabecera.Text = "TabPane2"
        Me.TabArticulo.Caption = "+ Información"
        Me.TabArticulo.Controls.Add(Me.PanelControl1)
        Me.TabArticulo.ImageOptions.SvgImage = CType(resources.GetObject("TabArticulo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabArticulo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabArticulo.Name = "TabArticulo"
        Me.TabArticulo.Size = New System.Drawing.Size(1908, 665)
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl5)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl7)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl3)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl1)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl2)
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl4)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1908, 665)
        Me.PanelControl1.TabIndex = 2589
        Me.HtmlContentControl5.Controls.Add(Me.PanelOtrosDatos)
        Me.HtmlContentControl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl5.HtmlTemplate.Styles = resources.GetString("HtmlContentControl5.HtmlTemplate.Styles")
        Me.HtmlContentControl5.HtmlTemplate.Template = resources.GetString("HtmlContentControl5.HtmlTemplate.Template")
        Me.HtmlContentControl5.Location = New System.Drawing.Point(3, 3)
        Me.HtmlContentControl5.Name = "HtmlContentControl5"
        Me.HtmlContentControl5.Size = New System.Drawing.Size(570, 370)
        Me.HtmlContentControl5.TabIndex = 2583
        Me.PanelOtrosDatos.AccessibleName = "COLORSKIN"
        Me.PanelOtrosDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelOtrosDatos.Controls.Add(Me.chkGenerico)
        Me.PanelOtrosDatos.Controls.Add(Me.chkNoPasarOrdenCarga)
        Me.PanelOtrosDatos.Controls.Add(Me.chkCoefUno)
        Me.PanelOtrosDatos.Controls.Add(Me.chkNoAplicarCoef)
        Me.PanelOtrosDatos.Controls.Add(Me.chkCompraVenta)
        Me.PanelOtrosDatos.Controls.Add(Me.chkInactivo)
        Me.PanelOtrosDatos.Controls.Add(Me.chkNoDispo)
        Me.PanelOtrosDatos.Controls.Add(Me.chkSinDto)
        Me.PanelOtrosDatos.Controls.Add(Me.chkConsumibles)
        Me.PanelOtrosDatos.Controls.Add(Me.chkRevision)
        Me.PanelOtrosDatos.Controls.Add(Me.chkConfirCantLaser)
        Me.PanelOtrosDatos.Controls.Add(Me.chkSubAlquiler)
        Me.PanelOtrosDatos.Controls.Add(Me.chkObsoleto)
        Me.PanelOtrosDatos.Controls.Add(Me.CheckEdit1)
        Me.PanelOtrosDatos.Controls.Add(Me.chkBloqOrdenCarga)
        Me.PanelOtrosDatos.Location = New System.Drawing.Point(11, 27)
        Me.PanelOtrosDatos.Name = "PanelOtrosDatos"
        Me.PanelOtrosDatos.Size = New System.Drawing.Size(548, 332)
        Me.PanelOtrosDatos.TabIndex = 2472
        Me.chkGenerico.EnterMoveNextControl = True
        Me.chkGenerico.Location = New System.Drawing.Point(307, 50)
        Me.chkGenerico.Name = "chkGenerico"
        Me.chkGenerico.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGenerico.Properties.Appearance.Options.UseFont = True
        Me.chkGenerico.Properties.AutoHeight = False
        Me.chkGenerico.Properties.Caption = "Genérico"
        Me.chkGenerico.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkGenerico.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkGenerico.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkGenerico.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkGenerico.Size = New System.Drawing.Size(241, 25)
        Me.chkGenerico.TabIndex = 2290
        Me.chkGenerico.Tag = "bolGenerico"
        Me.chkGenerico.ToolTipTitle = "Genérico"
        Me.chkNoPasarOrdenCarga.EnterMoveNextControl = True
        Me.chkNoPasarOrdenCarga.Location = New System.Drawing.Point(307, 25)
        Me.chkNoPasarOrdenCarga.Name = "chkNoPasarOrdenCarga"
        Me.chkNoPasarOrdenCarga.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoPasarOrdenCarga.Properties.Appearance.Options.UseFont = True
        Me.chkNoPasarOrdenCarga.Properties.AutoHeight = False
        Me.chkNoPasarOrdenCarga.Properties.Caption = "No Pasar a Orden de Carga"
        Me.chkNoPasarOrdenCarga.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNoPasarOrdenCarga.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNoPasarOrdenCarga.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNoPasarOrdenCarga.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoPasarOrdenCarga.Size = New System.Drawing.Size(241, 25)
        Me.chkNoPasarOrdenCarga.TabIndex = 2294
        Me.chkNoPasarOrdenCarga.Tag = "bolNoPasarOrdenCarga"
        Me.chkNoPasarOrdenCarga.ToolTipTitle = "No Pasar a Orden de Carga"
        Me.chkCoefUno.EnterMoveNextControl = True
        Me.chkCoefUno.Location = New System.Drawing.Point(307, 0)
        Me.chkCoefUno.Name = "chkCoefUno"
        Me.chkCoefUno.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCoefUno.Properties.Appearance.Options.UseFont = True
        Me.chkCoefUno.Properties.AutoHeight = False
        Me.chkCoefUno.Properties.Caption = "Coeficiente igual a Uno"
        Me.chkCoefUno.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCoefUno.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCoefUno.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCoefUno.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCoefUno.Size = New System.Drawing.Size(241, 25)
        Me.chkCoefUno.TabIndex = 2288
        Me.chkCoefUno.Tag = "bolCoeficientePorUno"
        Me.chkCoefUno.ToolTipTitle = "Coeficiente igual a Uno"
        Me.chkNoAplicarCoef.EnterMoveNextControl = True
        Me.chkNoAplicarCoef.Location = New System.Drawing.Point(0, 0)
        Me.chkNoAplicarCoef.Name = "chkNoAplicarCoef"
        Me.chkNoAplicarCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoAplicarCoef.Properties.Appearance.Options.UseFont = True
        Me.chkNoAplicarCoef.Properties.AutoHeight = False
        Me.chkNoAplicarCoef.Properties.Caption = "No Aplicar Coeficientes (Coeficiente=Días)"
        Me.chkNoAplicarCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNoAplicarCoef.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNoAplicarCoef.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNoAplicarCoef.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoAplicarCoef.Size = New System.Drawing.Size(308, 25)
        Me.chkNoAplicarCoef.TabIndex = 2287
        Me.chkNoAplicarCoef.Tag = "bolNoAplicarCoef"
        Me.chkNoAplicarCoef.ToolTipTitle = "No Aplicar Coeficientes de Alquiler"
        Me.chkCompraVenta.EnterMoveNextControl = True
        Me.chkCompraVenta.Location = New System.Drawing.Point(0, 250)
        Me.chkCompraVenta.Name = "chkCompraVenta"
        Me.chkCompraVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompraVenta.Properties.Appearance.Options.UseFont = True
        Me.chkCompraVenta.Properties.AutoHeight = False
        Me.chkCompraVenta.Properties.Caption = "Artículo Compra / Venta"
        Me.chkCompraVenta.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCompraVenta.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCompraVenta.Size = New System.Drawing.Size(548, 25)
        Me.chkCompraVenta.TabIndex = 2301
        Me.chkCompraVenta.Tag = "bolCompraVenta"
        Me.chkCompraVenta.ToolTipTitle = "Artículo Compra / Venta"
        Me.chkInactivo.EnterMoveNextControl = True
        Me.chkInactivo.Location = New System.Drawing.Point(0, 125)
        Me.chkInactivo.Name = "chkInactivo"
        Me.chkInactivo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactivo.Properties.Appearance.Options.UseFont = True
        Me.chkInactivo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkInactivo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkInactivo.Properties.AutoHeight = False
        Me.chkInactivo.Properties.Caption = "Artículo Inactivo. No se Permite Realizar ningún Tipo de Movimiento"
        Me.chkInactivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkInactivo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkInactivo.Size = New System.Drawing.Size(548, 25)
        Me.chkInactivo.TabIndex = 2292
        Me.chkInactivo.Tag = "bolInactivo"
        Me.chkInactivo.ToolTipTitle = "Referencia Inactiva"
        Me.chkNoDispo.EnterMoveNextControl = True
        Me.chkNoDispo.Location = New System.Drawing.Point(0, 25)
        Me.chkNoDispo.Name = "chkNoDispo"
        Me.chkNoDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoDispo.Properties.Appearance.Options.UseFont = True
        Me.chkNoDispo.Properties.AutoHeight = False
        Me.chkNoDispo.Properties.Caption = "No Generar Disponibilidad ni O.C."
        Me.chkNoDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNoDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNoDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNoDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoDispo.Size = New System.Drawing.Size(308, 25)
        Me.chkNoDispo.TabIndex = 2298
        Me.chkNoDispo.Tag = "bNoControlDispo"
        Me.chkNoDispo.ToolTip = "No Genera la Gisponibilidad del Artículo ni Grea Orden de Carga"
        Me.chkSinDto.EnterMoveNextControl = True
        Me.chkSinDto.Location = New System.Drawing.Point(0, 100)
        Me.chkSinDto.Name = "chkSinDto"
        Me.chkSinDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSinDto.Properties.Appearance.Options.UseFont = True
        Me.chkSinDto.Properties.AutoHeight = False
        Me.chkSinDto.Properties.Caption = "No Admite Descuentos en Cualquier Tipo de Documentos pra Clientes o Proveedores."
        Me.chkSinDto.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSinDto.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSinDto.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSinDto.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSinDto.Size = New System.Drawing.Size(548, 25)
        Me.chkSinDto.TabIndex = 2289
        Me.chkSinDto.Tag = "bolSinDto"
        Me.chkSinDto.ToolTipTitle = "No Admite Descuentos"
        Me.chkConsumibles.Enabled = False
        Me.chkConsumibles.EnterMoveNextControl = True
        Me.chkConsumibles.Location = New System.Drawing.Point(0, 200)
        Me.chkConsumibles.Name = "chkConsumibles"
        Me.chkConsumibles.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConsumibles.Properties.Appearance.Options.UseFont = True
        Me.chkConsumibles.Properties.AutoHeight = False
        Me.chkConsumibles.Properties.Caption = "Consumibles (Descuenta Stock al Alquilar)"
        Me.chkConsumibles.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkConsumibles.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkConsumibles.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkConsumibles.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkConsumibles.Size = New System.Drawing.Size(548, 25)
        Me.chkConsumibles.TabIndex = 2297
        Me.chkConsumibles.Tag = "bolConsumibles"
        Me.chkConsumibles.ToolTipTitle = "Descuenta Stock al Realizar el Alquiler"
        Me.chkRevision.EnterMoveNextControl = True
        Me.chkRevision.Location = New System.Drawing.Point(0, 150)
        Me.chkRevision.Name = "chkRevision"
        Me.chkRevision.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRevision.Properties.Appearance.Options.UseFont = True
        Me.chkRevision.Properties.AutoHeight = False
        Me.chkRevision.Properties.Caption = "Enviar a Revisión (Desde Devolución)"
        Me.chkRevision.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkRevision.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkRevision.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkRevision.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkRevision.Size = New System.Drawing.Size(548, 25)
        Me.chkRevision.TabIndex = 2295
        Me.chkRevision.Tag = "bolRevision"
        Me.chkRevision.ToolTipTitle = "Enviar a Revisión (Desde Devolución)"
        Me.chkConfirCantLaser.EnterMoveNextControl = True
        Me.chkConfirCantLaser.Location = New System.Drawing.Point(0, 225)
        Me.chkConfirCantLaser.Name = "chkConfirCantLaser"
        Me.chkConfirCantLaser.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConfirCantLaser.Properties.Appearance.Options.UseFont = True
        Me.chkConfirCantLaser.Properties.AutoHeight = False
        Me.chkConfirCantLaser.Properties.Caption = "Confirmar Cantidad Salida Material"
        Me.chkConfirCantLaser.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkConfirCantLaser.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkConfirCantLaser.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkConfirCantLaser.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkConfirCantLaser.Size = New System.Drawing.Size(548, 25)
        Me.chkConfirCantLaser.TabIndex = 2293
        Me.chkConfirCantLaser.Tag = "bolConfirCantLaser"
        Me.chkConfirCantLaser.ToolTipTitle = "Confirmar Cantidad Salida Material"
        Me.chkSubAlquiler.EnterMoveNextControl = True
        Me.chkSubAlquiler.Location = New System.Drawing.Point(0, 175)
        Me.chkSubAlquiler.Name = "chkSubAlquiler"
        Me.chkSubAlquiler.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubAlquiler.Properties.Appearance.Options.UseFont = True
        Me.chkSubAlquiler.Properties.AutoHeight = False
        Me.chkSubAlquiler.Properties.Caption = "Articulo para SubAlquilar al Proveedor"
        Me.chkSubAlquiler.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSubAlquiler.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSubAlquiler.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSubAlquiler.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSubAlquiler.Size = New System.Drawing.Size(548, 25)
        Me.chkSubAlquiler.TabIndex = 2296
        Me.chkSubAlquiler.Tag = "bolSubAlquiler"
        Me.chkSubAlquiler.ToolTipTitle = "Articulo para SubAlquilar al Proveedor"
        Me.chkObsoleto.EnterMoveNextControl = True
        Me.chkObsoleto.Location = New System.Drawing.Point(0, 50)
        Me.chkObsoleto.Name = "chkObsoleto"
        Me.chkObsoleto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkObsoleto.Properties.Appearance.Options.UseFont = True
        Me.chkObsoleto.Properties.AutoHeight = False
        Me.chkObsoleto.Properties.Caption = "Artículo Obsoleto, No se Permite su Compra"
        Me.chkObsoleto.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkObsoleto.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkObsoleto.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkObsoleto.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkObsoleto.Size = New System.Drawing.Size(308, 25)
        Me.chkObsoleto.TabIndex = 2291
        Me.chkObsoleto.Tag = "bolObsoleto"
        Me.chkObsoleto.ToolTipTitle = "Obsoleto (No se permite su compra)"
        Me.CheckEdit1.EnterMoveNextControl = True
        Me.CheckEdit1.Location = New System.Drawing.Point(0, 75)
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckEdit1.Properties.Appearance.Options.UseFont = True
        Me.CheckEdit1.Properties.AutoHeight = False
        Me.CheckEdit1.Properties.Caption = "Enviar por Email los Documentos Adjuntos del Artículo al Enviar un Documento que " &
    "lo Contenga"
        Me.CheckEdit1.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.CheckEdit1.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.CheckEdit1.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.CheckEdit1.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.CheckEdit1.Size = New System.Drawing.Size(548, 25)
        Me.CheckEdit1.TabIndex = 2299
        Me.CheckEdit1.Tag = "bAdjuntarDocsEmail"
        Me.CheckEdit1.ToolTipTitle = "Enviar Documentos Adjuntos por E-mail"
        Me.chkBloqOrdenCarga.EnterMoveNextControl = True
        Me.chkBloqOrdenCarga.Location = New System.Drawing.Point(0, 270)
        Me.chkBloqOrdenCarga.Name = "chkBloqOrdenCarga"
        Me.chkBloqOrdenCarga.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBloqOrdenCarga.Properties.Appearance.Options.UseFont = True
        Me.chkBloqOrdenCarga.Properties.AutoHeight = False
        Me.chkBloqOrdenCarga.Properties.Caption = "Bloquear Códigos de Barras en la Orden de Carga"
        Me.chkBloqOrdenCarga.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgSwitchItem2
        Me.chkBloqOrdenCarga.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Red
        Me.chkBloqOrdenCarga.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkBloqOrdenCarga.Size = New System.Drawing.Size(548, 62)
        Me.chkBloqOrdenCarga.TabIndex = 2300
        Me.chkBloqOrdenCarga.Tag = "bBloqOrdenCarga"
        Me.chkBloqOrdenCarga.ToolTipTitle = "Bloquear Artículos Orden de Carga"
        Me.HtmlContentControl7.Controls.Add(Me.PanelLote)
        Me.HtmlContentControl7.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl7.HtmlTemplate.Styles = resources.GetString("HtmlContentControl7.HtmlTemplate.Styles")
        Me.HtmlContentControl7.HtmlTemplate.Template = resources.GetString("HtmlContentControl7.HtmlTemplate.Template")
        Me.HtmlContentControl7.Location = New System.Drawing.Point(1574, 3)
        Me.HtmlContentControl7.Name = "HtmlContentControl7"
        Me.HtmlContentControl7.Size = New System.Drawing.Size(320, 370)
        Me.HtmlContentControl7.TabIndex = 2588
        Me.PanelLote.AccessibleName = "COLORSKIN"
        Me.PanelLote.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelLote.Controls.Add(Me.chkPack)
        Me.PanelLote.Controls.Add(Me.chkLote)
        Me.PanelLote.Controls.Add(Me.chkIncluirPreArtiLote)
        Me.PanelLote.Controls.Add(Me.slueLotes)
        Me.PanelLote.Controls.Add(Me.chkIncluirTodosPreLote)
        Me.PanelLote.Controls.Add(Me.chkIncluirPreLote)
        Me.PanelLote.Controls.Add(Me.cmdLote)
        Me.PanelLote.Location = New System.Drawing.Point(11, 27)
        Me.PanelLote.Name = "PanelLote"
        Me.PanelLote.Size = New System.Drawing.Size(298, 332)
        Me.PanelLote.TabIndex = 2472
        Me.chkPack.EnterMoveNextControl = True
        Me.chkPack.Location = New System.Drawing.Point(60, 0)
        Me.chkPack.Name = "chkPack"
        Me.chkPack.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPack.Properties.Appearance.Options.UseFont = True
        Me.chkPack.Properties.AutoHeight = False
        Me.chkPack.Properties.Caption = "Pack"
        Me.chkPack.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPack.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPack.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPack.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPack.Size = New System.Drawing.Size(54, 36)
        Me.chkPack.TabIndex = 2575
        Me.chkPack.Tag = "bolPack"
        Me.chkPack.ToolTipTitle = "Pack"
        Me.chkLote.EnterMoveNextControl = True
        Me.chkLote.Location = New System.Drawing.Point(0, 0)
        Me.chkLote.Name = "chkLote"
        Me.chkLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLote.Properties.Appearance.Options.UseFont = True
        Me.chkLote.Properties.AutoHeight = False
        Me.chkLote.Properties.Caption = "Lote"
        Me.chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkLote.Size = New System.Drawing.Size(61, 36)
        Me.chkLote.TabIndex = 2561
        Me.chkLote.Tag = "bolLote"
        Me.chkLote.ToolTipTitle = "Lote"
        Me.chkIncluirPreArtiLote.EnterMoveNextControl = True
        Me.chkIncluirPreArtiLote.Location = New System.Drawing.Point(0, 110)
        Me.chkIncluirPreArtiLote.Name = "chkIncluirPreArtiLote"
        Me.chkIncluirPreArtiLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluirPreArtiLote.Properties.Appearance.Options.UseFont = True
        Me.chkIncluirPreArtiLote.Properties.AutoHeight = False
        Me.chkIncluirPreArtiLote.Properties.Caption = "Incluir Precio Artículos"
        Me.chkIncluirPreArtiLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkIncluirPreArtiLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkIncluirPreArtiLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkIncluirPreArtiLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkIncluirPreArtiLote.Size = New System.Drawing.Size(298, 36)
        Me.chkIncluirPreArtiLote.TabIndex = 2571
        Me.chkIncluirPreArtiLote.Tag = "bIncluirPreArtiLote"
        Me.chkIncluirPreArtiLote.ToolTipTitle = "Precio Artículos"
        Me.chkIncluirPreArtiLote.Visible = False
        Me.slueLotes.EditValue = ""
        Me.slueLotes.EnterMoveNextControl = True
        Me.slueLotes.Location = New System.Drawing.Point(0, 37)
        Me.slueLotes.Name = "slueLotes"
        Me.slueLotes.Properties.AdvancedModeOptions.Label = "Composición:"
        Me.slueLotes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueLotes.Properties.Appearance.Options.UseFont = True
        Me.slueLotes.Properties.AutoHeight = False
        Me.slueLotes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueLotes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueLotes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueLotes.Properties.NullText = ""
        Me.slueLotes.Properties.PopupView = Me.slueLotesView
        Me.slueLotes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueLotes.Size = New System.Drawing.Size(298, 36)
        Me.slueLotes.TabIndex = 2570
        Me.slueLotes.Tag = ""
        Me.slueLotes.Visible = False
        Me.slueLotesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueLotesView.Name = "slueLotesView"
        Me.slueLotesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueLotesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueLotesView.OptionsView.ShowGroupPanel = False
        Me.chkIncluirTodosPreLote.EnterMoveNextControl = True
        Me.chkIncluirTodosPreLote.Location = New System.Drawing.Point(0, 146)
        Me.chkIncluirTodosPreLote.Name = "chkIncluirTodosPreLote"
        Me.chkIncluirTodosPreLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluirTodosPreLote.Properties.Appearance.Options.UseFont = True
        Me.chkIncluirTodosPreLote.Properties.AutoHeight = False
        Me.chkIncluirTodosPreLote.Properties.Caption = "Incluir Precio Artículos y Lote"
        Me.chkIncluirTodosPreLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkIncluirTodosPreLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkIncluirTodosPreLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkIncluirTodosPreLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkIncluirTodosPreLote.Size = New System.Drawing.Size(298, 36)
        Me.chkIncluirTodosPreLote.TabIndex = 2572
        Me.chkIncluirTodosPreLote.Tag = "bIncluirTodosPreLote"
        Me.chkIncluirTodosPreLote.ToolTipTitle = "Precio Artículos y Lote"
        Me.chkIncluirTodosPreLote.Visible = False
        Me.chkIncluirPreLote.EnterMoveNextControl = True
        Me.chkIncluirPreLote.Location = New System.Drawing.Point(0, 74)
        Me.chkIncluirPreLote.Name = "chkIncluirPreLote"
        Me.chkIncluirPreLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncluirPreLote.Properties.Appearance.Options.UseFont = True
        Me.chkIncluirPreLote.Properties.AutoHeight = False
        Me.chkIncluirPreLote.Properties.Caption = "Incluir Precio Lote"
        Me.chkIncluirPreLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkIncluirPreLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkIncluirPreLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkIncluirPreLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkIncluirPreLote.Size = New System.Drawing.Size(298, 36)
        Me.chkIncluirPreLote.TabIndex = 2562
        Me.chkIncluirPreLote.Tag = "bIncluirPreLote"
        Me.chkIncluirPreLote.ToolTipTitle = "Precio Lote"
        Me.chkIncluirPreLote.Visible = False
        Me.cmdLote.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLote.Appearance.Options.UseFont = True
        Me.cmdLote.Appearance.Options.UseTextOptions = True
        Me.cmdLote.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdLote.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdLote.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdLote.ImageOptions.SvgImage = CType(resources.GetObject("cmdLote.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdLote.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdLote.Location = New System.Drawing.Point(120, 0)
        Me.cmdLote.Name = "cmdLote"
        Me.cmdLote.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdLote.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdLote.Size = New System.Drawing.Size(178, 36)
        Me.cmdLote.TabIndex = 2573
        Me.cmdLote.Text = "Composición"
        Me.cmdLote.Visible = False
        Me.HtmlContentControl3.Controls.Add(Me.PanelDatos)
        Me.HtmlContentControl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl3.HtmlTemplate.Styles = resources.GetString("HtmlContentControl3.HtmlTemplate.Styles")
        Me.HtmlContentControl3.HtmlTemplate.Template = resources.GetString("HtmlContentControl3.HtmlTemplate.Template")
        Me.HtmlContentControl3.Location = New System.Drawing.Point(961, 3)
        Me.HtmlContentControl3.Name = "HtmlContentControl3"
        Me.HtmlContentControl3.Size = New System.Drawing.Size(342, 370)
        Me.HtmlContentControl3.TabIndex = 2586
        Me.PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatos.Controls.Add(Me.txtBultosPalets)
        Me.PanelDatos.Controls.Add(Me.txtAltoVol)
        Me.PanelDatos.Controls.Add(Me.txtPeso)
        Me.PanelDatos.Controls.Add(Me.txtVatios)
        Me.PanelDatos.Controls.Add(Me.bccQR)
        Me.PanelDatos.Controls.Add(Me.txtAnchoVol)
        Me.PanelDatos.Controls.Add(Me.memCodigoQR)
        Me.PanelDatos.Controls.Add(Me.txtVolumen)
        Me.PanelDatos.Controls.Add(Me.txtProfundoVol)
        Me.PanelDatos.Controls.Add(Me.txtMinimoVenta)
        Me.PanelDatos.Controls.Add(Me.LabelControl7)
        Me.PanelDatos.Location = New System.Drawing.Point(11, 27)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(320, 332)
        Me.PanelDatos.TabIndex = 2472
        Me.txtBultosPalets.EditValue = ""
        Me.txtBultosPalets.EnterMoveNextControl = True
        Me.txtBultosPalets.Location = New System.Drawing.Point(0, 37)
        Me.txtBultosPalets.Name = "txtBultosPalets"
        Me.txtBultosPalets.Properties.AccessibleName = "Cantidad"
        Me.txtBultosPalets.Properties.AdvancedModeOptions.Label = "Pallets:"
        Me.txtBultosPalets.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBultosPalets.Properties.Appearance.Options.UseFont = True
        Me.txtBultosPalets.Properties.AutoHeight = False
        Me.txtBultosPalets.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBultosPalets.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBultosPalets.Size = New System.Drawing.Size(64, 36)
        Me.txtBultosPalets.TabIndex = 2556
        Me.txtBultosPalets.Tag = "numBultosPalets"
        Me.txtBultosPalets.ToolTipTitle = "Bultos / Pallet"
    End Sub

End Class
