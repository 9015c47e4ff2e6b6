Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
        Me.PanelDescuentos.Controls.Add(Me.chkCondiEspPre)
        Me.PanelDescuentos.Controls.Add(Me.chkConEspDes)
        Me.PanelDescuentos.Controls.Add(Me.LabelControl11)
        Me.PanelDescuentos.Location = New System.Drawing.Point(11, 27)
        Me.PanelDescuentos.Name = "PanelDescuentos"
        Me.PanelDescuentos.Size = New System.Drawing.Size(228, 332)
        Me.PanelDescuentos.TabIndex = 2472
        '
        'btnCondiEspDto
        '
        Me.btnCondiEspDto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnCondiEspDto.Appearance.Options.UseFont = True
        Me.btnCondiEspDto.ImageOptions.SvgImage = CType(resources.GetObject("btnCondiEspDto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCondiEspDto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnCondiEspDto.Location = New System.Drawing.Point(171, 79)
        Me.btnCondiEspDto.Name = "btnCondiEspDto"
        Me.btnCondiEspDto.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnCondiEspDto.Size = New System.Drawing.Size(54, 28)
        Me.btnCondiEspDto.TabIndex = 2628
        Me.btnCondiEspDto.Text = "Ver"
        Me.btnCondiEspDto.Visible = False
        '
        'LabelControl6
        '
        Me.LabelControl6.AccessibleName = "COLORSKIN"
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Location = New System.Drawing.Point(13, 132)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(180, 15)
        Me.LabelControl6.TabIndex = 2627
        Me.LabelControl6.Text = "Utilizar Condiciones Especiales de:"
        '
        'txtGastosGen2
        '
        Me.txtGastosGen2.EditValue = ""
        Me.txtGastosGen2.EnterMoveNextControl = True
        Me.txtGastosGen2.Location = New System.Drawing.Point(69, 222)
        Me.txtGastosGen2.Name = "txtGastosGen2"
        Me.txtGastosGen2.Properties.AccessibleName = "Porcentaje"
        Me.txtGastosGen2.Properties.AdvancedModeOptions.Label = "%"
        Me.txtGastosGen2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGastosGen2.Properties.Appearance.Options.UseFont = True
        Me.txtGastosGen2.Properties.AutoHeight = False
        Me.txtGastosGen2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGastosGen2.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGastosGen2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGastosGen2.Properties.Mask.BeepOnError = True
        Me.txtGastosGen2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGastosGen2.Properties.MaskSettings.Set("mask", "p")
        Me.txtGastosGen2.Properties.NullText = "0"
        Me.txtGastosGen2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGastosGen2.Properties.ValidateOnEnterKey = True
        Me.txtGastosGen2.Size = New System.Drawing.Size(54, 36)
        Me.txtGastosGen2.TabIndex = 2624
        Me.txtGastosGen2.Tag = "numGastosGen2"
        Me.txtGastosGen2.ToolTipTitle = "Porcentje de Gastos Generales 2"
        '
        'txtDtoComercial
        '
        Me.txtDtoComercial.EditValue = ""
        Me.txtDtoComercial.EnterMoveNextControl = True
        Me.txtDtoComercial.Location = New System.Drawing.Point(0, 0)
        Me.txtDtoComercial.Name = "txtDtoComercial"
        Me.txtDtoComercial.Properties.AccessibleName = "Porcentaje"
        Me.txtDtoComercial.Properties.AdvancedModeOptions.Label = "% Descuento por Artículo:"
        Me.txtDtoComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoComercial.Properties.Appearance.Options.UseFont = True
        Me.txtDtoComercial.Properties.AutoHeight = False
        Me.txtDtoComercial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDtoComercial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDtoComercial.Properties.Mask.BeepOnError = True
        Me.txtDtoComercial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDtoComercial.Properties.MaskSettings.Set("mask", "d")
        Me.txtDtoComercial.Properties.NullText = "0"
        Me.txtDtoComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDtoComercial.Properties.ValidateOnEnterKey = True
        Me.txtDtoComercial.Size = New System.Drawing.Size(228, 36)
        Me.txtDtoComercial.TabIndex = 2613
        Me.txtDtoComercial.Tag = "numDtoComercial"
        Me.txtDtoComercial.ToolTipTitle = "Descuento Fijo por Referencia"
        '
        'txtGastosGen1
        '
        Me.txtGastosGen1.EditValue = ""
        Me.txtGastosGen1.EnterMoveNextControl = True
        Me.txtGastosGen1.Location = New System.Drawing.Point(13, 222)
        Me.txtGastosGen1.Name = "txtGastosGen1"
        Me.txtGastosGen1.Properties.AccessibleName = "Porcentaje"
        Me.txtGastosGen1.Properties.AdvancedModeOptions.Label = "%"
        Me.txtGastosGen1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGastosGen1.Properties.Appearance.Options.UseFont = True
        Me.txtGastosGen1.Properties.AutoHeight = False
        Me.txtGastosGen1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGastosGen1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGastosGen1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtGastosGen1.Properties.Mask.BeepOnError = True
        Me.txtGastosGen1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtGastosGen1.Properties.MaskSettings.Set("mask", "p")
        Me.txtGastosGen1.Properties.NullText = "0"
        Me.txtGastosGen1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGastosGen1.Properties.ValidateOnEnterKey = True
        Me.txtGastosGen1.Size = New System.Drawing.Size(55, 36)
        Me.txtGastosGen1.TabIndex = 2622
        Me.txtGastosGen1.Tag = "numGastosGen1"
        Me.txtGastosGen1.ToolTipTitle = "Porcentje de Gastos Generales 1"
        '
        'LabelControl25
        '
        Me.LabelControl25.AccessibleName = "COLORSKIN"
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(13, 79)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(119, 15)
        Me.LabelControl25.TabIndex = 2626
        Me.LabelControl25.Text = "Utilizar Descuento por:"
        '
        'chkDtoFamilia
        '
        Me.chkDtoFamilia.EnterMoveNextControl = True
        Me.chkDtoFamilia.Location = New System.Drawing.Point(13, 100)
        Me.chkDtoFamilia.Name = "chkDtoFamilia"
        Me.chkDtoFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDtoFamilia.Properties.Appearance.Options.UseFont = True
        Me.chkDtoFamilia.Properties.AutoHeight = False
        Me.chkDtoFamilia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkDtoFamilia.Properties.Caption = "Familia"
        Me.chkDtoFamilia.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkDtoFamilia.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDtoFamilia.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDtoFamilia.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkDtoFamilia.Size = New System.Drawing.Size(65, 23)
        Me.chkDtoFamilia.TabIndex = 2614
        Me.chkDtoFamilia.Tag = "bolDtoFamilia"
        Me.chkDtoFamilia.ToolTipTitle = "Aplicar Descuento de Familia"
        '
        'chkGastosGen
        '
        Me.chkGastosGen.EnterMoveNextControl = True
        Me.chkGastosGen.Location = New System.Drawing.Point(13, 192)
        Me.chkGastosGen.Name = "chkGastosGen"
        Me.chkGastosGen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGastosGen.Properties.Appearance.Options.UseFont = True
        Me.chkGastosGen.Properties.AutoHeight = False
        Me.chkGastosGen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkGastosGen.Properties.Caption = "Utilizar Gastos Generales"
        Me.chkGastosGen.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkGastosGen.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkGastosGen.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkGastosGen.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkGastosGen.Size = New System.Drawing.Size(180, 23)
        Me.chkGastosGen.TabIndex = 2621
        Me.chkGastosGen.Tag = "bGastosGenerales"
        Me.chkGastosGen.ToolTipTitle = "Aplicar Gastos Generales"
        '
        'chkDtoSubFamilia
        '
        Me.chkDtoSubFamilia.EnterMoveNextControl = True
        Me.chkDtoSubFamilia.Location = New System.Drawing.Point(78, 100)
        Me.chkDtoSubFamilia.Name = "chkDtoSubFamilia"
        Me.chkDtoSubFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDtoSubFamilia.Properties.Appearance.Options.UseFont = True
        Me.chkDtoSubFamilia.Properties.AutoHeight = False
        Me.chkDtoSubFamilia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkDtoSubFamilia.Properties.Caption = "SubFamilia"
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDtoSubFamilia.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkDtoSubFamilia.Size = New System.Drawing.Size(90, 23)
        Me.chkDtoSubFamilia.TabIndex = 2615
        Me.chkDtoSubFamilia.Tag = "bolDtoSubFamilia"
        Me.chkDtoSubFamilia.ToolTipTitle = "Aplicar Descuento de SubFamilia"
        '
        'txtDtoPP
        '
        Me.txtDtoPP.EditValue = ""
        Me.txtDtoPP.EnterMoveNextControl = True
        Me.txtDtoPP.Location = New System.Drawing.Point(0, 37)
        Me.txtDtoPP.Name = "txtDtoPP"
        Me.txtDtoPP.Properties.AccessibleName = "Porcentaje"
        Me.txtDtoPP.Properties.AdvancedModeOptions.Label = "% Descuento Comercial:"
        Me.txtDtoPP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoPP.Properties.Appearance.Options.UseFont = True
        Me.txtDtoPP.Properties.AutoHeight = False
        Me.txtDtoPP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDtoPP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDtoPP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDtoPP.Properties.Mask.BeepOnError = True
        Me.txtDtoPP.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDtoPP.Properties.MaskSettings.Set("mask", "p")
        Me.txtDtoPP.Properties.NullText = "0"
        Me.txtDtoPP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDtoPP.Properties.ValidateOnEnterKey = True
        Me.txtDtoPP.Size = New System.Drawing.Size(228, 36)
        Me.txtDtoPP.TabIndex = 2612
        Me.txtDtoPP.Tag = "numDtoPP"
        Me.txtDtoPP.ToolTipTitle = "Porcentje de Descuento por Pronto Pago"
        '
        'chkCondiEspPre
        '
        Me.chkCondiEspPre.Location = New System.Drawing.Point(13, 154)
        Me.chkCondiEspPre.Name = "chkCondiEspPre"
        Me.chkCondiEspPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCondiEspPre.Properties.Appearance.Options.UseFont = True
        Me.chkCondiEspPre.Properties.AutoHeight = False
        Me.chkCondiEspPre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCondiEspPre.Properties.Caption = "Precio"
        Me.chkCondiEspPre.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCondiEspPre.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCondiEspPre.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCondiEspPre.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCondiEspPre.Size = New System.Drawing.Size(65, 23)
        Me.chkCondiEspPre.TabIndex = 2617
        Me.chkCondiEspPre.Tag = "bolConEspPre"
        Me.chkCondiEspPre.ToolTipTitle = "Condiciones Especiales (Precio)"
        '
        'chkConEspDes
        '
        Me.chkConEspDes.EnterMoveNextControl = True
        Me.chkConEspDes.Location = New System.Drawing.Point(78, 154)
        Me.chkConEspDes.Name = "chkConEspDes"
        Me.chkConEspDes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkConEspDes.Properties.Appearance.Options.UseFont = True
        Me.chkConEspDes.Properties.AutoHeight = False
        Me.chkConEspDes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkConEspDes.Properties.Caption = "Descuento"
        Me.chkConEspDes.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkConEspDes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkConEspDes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkConEspDes.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkConEspDes.Size = New System.Drawing.Size(90, 23)
        Me.chkConEspDes.TabIndex = 2616
        Me.chkConEspDes.Tag = "bolConEspDes"
        Me.chkConEspDes.ToolTipTitle = "Condiciones Especiales (Descuento)"
        '
        'LabelControl11
        '
        Me.LabelControl11.AccessibleName = "COLORSKIN"
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.Location = New System.Drawing.Point(0, 74)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(228, 258)
        Me.LabelControl11.TabIndex = 2630
        '
        'TabMovimientos
        '
        Me.TabMovimientos.Caption = "Movimientos"
        Me.TabMovimientos.Controls.Add(Me.CtlMovimientos1)
        Me.TabMovimientos.ImageOptions.SvgImage = CType(resources.GetObject("TabMovimientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabMovimientos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabMovimientos.Name = "TabMovimientos"
        Me.TabMovimientos.Size = New System.Drawing.Size(1898, 647)
        '
        'CtlMovimientos1
        '
        Me.CtlMovimientos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMovimientos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMovimientos1.Name = "CtlMovimientos1"
        Me.CtlMovimientos1.Size = New System.Drawing.Size(1898, 647)
        Me.CtlMovimientos1.TabIndex = 1
        '
        'TabDocumentos
        '
        Me.TabDocumentos.Caption = "Documentos"
        Me.TabDocumentos.Controls.Add(Me.CtlDocumentosII1)
        Me.TabDocumentos.ImageOptions.SvgImage = CType(resources.GetObject("TabDocumentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDocumentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDocumentos.Name = "TabDocumentos"
        Me.TabDocumentos.Size = New System.Drawing.Size(1898, 647)
        '
        'CtlDocumentosII1
        '
        Me.CtlDocumentosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDocumentosII1.Location = New System.Drawing.Point(0, 0)
        Me.CtlDocumentosII1.Name = "CtlDocumentosII1"
        Me.CtlDocumentosII1.Size = New System.Drawing.Size(1898, 647)
        Me.CtlDocumentosII1.TabIndex = 1
        '
        'TabTesoreria
        '
        Me.TabTesoreria.Caption = "Tesorería"
        Me.TabTesoreria.Controls.Add(Me.CtlVencimientosII1)
        Me.TabTesoreria.ImageOptions.SvgImage = CType(resources.GetObject("TabTesoreria.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabTesoreria.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabTesoreria.Name = "TabTesoreria"
        Me.TabTesoreria.Size = New System.Drawing.Size(1898, 647)
        '
        'CtlVencimientosII1
        '
        Me.CtlVencimientosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVencimientosII1.Location = New System.Drawing.Point(0, 0)
        Me.CtlVencimientosII1.Name = "CtlVencimientosII1"
        Me.CtlVencimientosII1.Size = New System.Drawing.Size(1898, 647)
        Me.CtlVencimientosII1.TabIndex = 1
        '
        'TabContratos
        '
        Me.TabContratos.Caption = "Contratos"
        Me.TabContratos.Controls.Add(Me.CtlContratos1)
        Me.TabContratos.ImageOptions.SvgImage = CType(resources.GetObject("TabContratos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabContratos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabContratos.Name = "TabContratos"
        Me.TabContratos.Size = New System.Drawing.Size(1898, 647)
        '
        'CtlContratos1
        '
        Me.CtlContratos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlContratos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlContratos1.Name = "CtlContratos1"
        Me.CtlContratos1.Size = New System.Drawing.Size(1898, 647)
        Me.CtlContratos1.TabIndex = 1
        '
        'TabRentabilidad
        '
        Me.TabRentabilidad.Caption = "Rentabilidad"
        Me.TabRentabilidad.Controls.Add(Me.CtlRentabilidad1)
        Me.TabRentabilidad.ImageOptions.SvgImage = CType(resources.GetObject("TabRentabilidad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabRentabilidad.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabRentabilidad.Name = "TabRentabilidad"
        Me.TabRentabilidad.Size = New System.Drawing.Size(1898, 647)
        '
        'CtlRentabilidad1
        '
        Me.CtlRentabilidad1.AutoScroll = True
        Me.CtlRentabilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRentabilidad1.Location = New System.Drawing.Point(0, 0)
        Me.CtlRentabilidad1.Name = "CtlRentabilidad1"
        Me.CtlRentabilidad1.Size = New System.Drawing.Size(1898, 647)
        Me.CtlRentabilidad1.TabIndex = 1388
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = ""
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.CtlBarraMto)
        Me.PanelControl6.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1898, 145)
        Me.PanelControl6.TabIndex = 2597
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.BotonImprimir = False
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 7)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(139, 129)
        Me.CtlBarraMto.TabIndex = 2588
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name" &
    "=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(135, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1756, 144)
        Me.HtmlContentControl6.TabIndex = 2585
        '
        'PanelReferencia
        '
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.nbInfoPendientes)
        Me.PanelReferencia.Controls.Add(Me.dtFechaAlta)
        Me.PanelReferencia.Controls.Add(Me.btnContactos)
        Me.PanelReferencia.Controls.Add(Me.txtCodigo)
        Me.PanelReferencia.Controls.Add(Me.txtNombre)
        Me.PanelReferencia.Controls.Add(Me.txtCif)
        Me.PanelReferencia.Controls.Add(Me.txtContacto)
        Me.PanelReferencia.Controls.Add(Me.txtNomComercial)
        Me.PanelReferencia.Controls.Add(Me.LabelControl9)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1734, 110)
        Me.PanelReferencia.TabIndex = 2472
        '
        'nbInfoPendientes
        '
        Me.nbInfoPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nbInfoPendientes.Appearance.Options.UseFont = True
        Me.nbInfoPendientes.ImageOptions.SvgImage = CType(resources.GetObject("nbInfoPendientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInfoPendientes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInfoPendientes.Location = New System.Drawing.Point(1515, 3)
        Me.nbInfoPendientes.Name = "nbInfoPendientes"
        Me.nbInfoPendientes.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.nbInfoPendientes.Size = New System.Drawing.Size(189, 36)
        Me.nbInfoPendientes.TabIndex = 2592
        Me.nbInfoPendientes.Text = "Importe Pendiente de Cobro"
        Me.nbInfoPendientes.Visible = False
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.EditValue = ""
        Me.dtFechaAlta.Location = New System.Drawing.Point(487, 37)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Properties.AdvancedModeOptions.Label = "F. Alta:"
        Me.dtFechaAlta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAlta.Properties.AutoHeight = False
        Me.dtFechaAlta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaAlta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaAlta.Properties.EditFormat.FormatString = ""
        Me.dtFechaAlta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaAlta.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaAlta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaAlta.Properties.UseReadOnlyAppearance = False
        Me.dtFechaAlta.Size = New System.Drawing.Size(104, 36)
        Me.dtFechaAlta.TabIndex = 4
        Me.dtFechaAlta.Tag = "fecFechaAl"
        Me.dtFechaAlta.ToolTipTitle = "Fecha de Alta"
        '
        'btnContactos
        '
        Me.btnContactos.AccessibleDescription = "NOBLOQUEAR"
        Me.btnContactos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactos.Appearance.Options.UseFont = True
        Me.btnContactos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnContactos.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnContactos.ImageOptions.SvgImage = CType(resources.GetObject("btnContactos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnContactos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnContactos.Location = New System.Drawing.Point(487, 74)
        Me.btnContactos.Name = "btnContactos"
        Me.btnContactos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnContactos.Size = New System.Drawing.Size(104, 36)
        Me.btnContactos.TabIndex = 2282
        Me.btnContactos.Text = "Contactos"
        Me.btnContactos.Visible = False
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(0, 0)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodigo.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(73, 36)
        Me.txtCodigo.TabIndex = 0
        Me.txtCodigo.Tag = "numCdCliente"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(74, 0)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(412, 36)
        Me.txtNombre.TabIndex = 1
        Me.txtNombre.Tag = "strNombre"
        Me.txtNombre.ToolTipTitle = "Cliente"
        '
        'txtCif
        '
        Me.txtCif.EditValue = ""
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(487, 0)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AdvancedModeOptions.Label = "C.I.F.:"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCif.Size = New System.Drawing.Size(104, 36)
        Me.txtCif.TabIndex = 2
        Me.txtCif.Tag = "strNif"
        Me.txtCif.ToolTipTitle = "C.I.F."
        '
        'txtContacto
        '
        Me.txtContacto.EditValue = ""
        Me.txtContacto.EnterMoveNextControl = True
        Me.txtContacto.Location = New System.Drawing.Point(0, 74)
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Properties.AdvancedModeOptions.Label = "Contacto Principal:"
        Me.txtContacto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContacto.Properties.Appearance.Options.UseFont = True
        Me.txtContacto.Properties.AutoHeight = False
        Me.txtContacto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtContacto.Size = New System.Drawing.Size(486, 36)
        Me.txtContacto.TabIndex = 3
        Me.txtContacto.Tag = "strContacto"
        Me.txtContacto.ToolTipTitle = "Contacto Principal"
        '
        'txtNomComercial
        '
        Me.txtNomComercial.EditValue = ""
        Me.txtNomComercial.EnterMoveNextControl = True
        Me.txtNomComercial.Location = New System.Drawing.Point(0, 37)
        Me.txtNomComercial.Name = "txtNomComercial"
        Me.txtNomComercial.Properties.AdvancedModeOptions.Label = "Nombre Comercial:"
        Me.txtNomComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomComercial.Properties.Appearance.Options.UseFont = True
        Me.txtNomComercial.Properties.AutoHeight = False
        Me.txtNomComercial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNomComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNomComercial.Size = New System.Drawing.Size(486, 36)
        Me.txtNomComercial.TabIndex = 5
        Me.txtNomComercial.Tag = "strNomComercial"
        Me.txtNomComercial.ToolTipTitle = "Nombre Comercial"
        '
        'LabelControl9
        '
        Me.LabelControl9.AccessibleName = "COLORSKIN"
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl9.Location = New System.Drawing.Point(592, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1142, 110)
        Me.LabelControl9.TabIndex = 2594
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
        Me.PanelControl5.Size = New System.Drawing.Size(1898, 50)
        Me.PanelControl5.TabIndex = 2589
        '
        'LabelControl54
        '
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.LineVisible = True
        Me.LabelControl54.Location = New System.Drawing.Point(0, 44)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(1898, 6)
        Me.LabelControl54.TabIndex = 2553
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
        Me.tnpBotonera.Buttons.Add(Me.nbSaldoPend)
        '
        '
        '
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory2"
        Me.tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(0, 9)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(1235, 32)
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
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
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
        Me.nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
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
    End Sub

End Class
