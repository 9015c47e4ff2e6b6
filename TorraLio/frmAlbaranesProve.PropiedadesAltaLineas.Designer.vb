Partial Class frmAlbaranesProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesProve))
        lblStock.Appearance.BackColor = System.Drawing.Color.White
        lblStock.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        lblStock.Appearance.ForeColor = System.Drawing.Color.DimGray
        lblStock.Appearance.Options.UseBackColor = True
        lblStock.Appearance.Options.UseFont = True
        lblStock.Appearance.Options.UseForeColor = True
        lblStock.Appearance.Options.UseTextOptions = True
        lblStock.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        lblStock.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        lblStock.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        lblStock.Dock = System.Windows.Forms.DockStyle.Fill
        lblStock.Location = New System.Drawing.Point(0, 15)
        lblStock.Name = "lblStock"
        lblStock.Size = New System.Drawing.Size(452, 102)
        lblStock.TabIndex = 1618
        lblStock.Text = "STOCK"
        lblInfoNoControlDisp.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblInfoNoControlDisp.Appearance.ForeColor = System.Drawing.Color.Red
        lblInfoNoControlDisp.Appearance.Options.UseFont = True
        lblInfoNoControlDisp.Appearance.Options.UseForeColor = True
        lblInfoNoControlDisp.Appearance.Options.UseTextOptions = True
        lblInfoNoControlDisp.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        lblInfoNoControlDisp.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblInfoNoControlDisp.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblInfoNoControlDisp.Dock = System.Windows.Forms.DockStyle.Top
        lblInfoNoControlDisp.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        lblInfoNoControlDisp.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        lblInfoNoControlDisp.Location = New System.Drawing.Point(0, 0)
        lblInfoNoControlDisp.Name = "lblInfoNoControlDisp"
        lblInfoNoControlDisp.Size = New System.Drawing.Size(258, 15)
        lblInfoNoControlDisp.TabIndex = 1737
        lblInfoNoControlDisp.Text = "CONTROL DE DISPONIBILIDAD DESACTIVADO"
        lblInfoNoControlDisp.Visible = False
        TabPrecios.Caption = "Histórico de Precios y Descuentos"
        TabPrecios.Controls.Add(GridHisto)
        TabPrecios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabPrecios.Name = "TabPrecios"
        TabPrecios.Size = New System.Drawing.Size(437, 117)
        GridHisto.AllowDrop = True
        GridHisto.Dock = System.Windows.Forms.DockStyle.Fill
        GridHisto.EmbeddedNavigator.Buttons.Append.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.Edit.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.First.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.Last.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.Next.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.NextPage.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.Prev.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        GridHisto.EmbeddedNavigator.Buttons.Remove.Visible = False
        GridHisto.Location = New System.Drawing.Point(0, 0)
        GridHisto.MainView = GridHistoView
        GridHisto.Name = "GridHisto"
        GridHisto.Size = New System.Drawing.Size(437, 117)
        GridHisto.TabIndex = 1337
        GridHisto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridHistoView})
        GridHistoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridHistoBand})
        GridHistoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridHistoView.GridControl = GridHisto
        GridHistoView.Name = "GridHistoView"
        GridHistoView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.VisualAndText
        GridHistoView.OptionsFind.FindDelay = 100
        GridHistoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        GridHistoView.OptionsFind.SearchInPreview = True
        GridHistoView.OptionsView.ShowGroupPanel = False
        GridHistoBand.Name = "GridHistoBand"
        GridHistoBand.VisibleIndex = 0
        picImage.Cursor = System.Windows.Forms.Cursors.Default
        picImage.Location = New System.Drawing.Point(467, 36)
        picImage.Name = "picImage"
        picImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        picImage.Properties.Appearance.Options.UseBackColor = True
        picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        picImage.Properties.ShowMenu = False
        picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        picImage.Size = New System.Drawing.Size(185, 124)
        picImage.TabIndex = 1727
        picImage.Tag = ""
        picImage.Visible = False
        '
        'PanelControl8
        '
        PanelControl8.AccessibleName = ""
        PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl8.Controls.Add(slueAlmacen)
        PanelControl8.Controls.Add(txtPorDto)
        PanelControl8.Controls.Add(txtImporte)
        PanelControl8.Controls.Add(chkLote)
        PanelControl8.Controls.Add(txtReferencia)
        PanelControl8.Controls.Add(txtDescripcion)
        PanelControl8.Controls.Add(txtCantidad)
        PanelControl8.Controls.Add(txtPrecio)
        PanelControl8.Controls.Add(LabelControl11)
        PanelControl8.Controls.Add(cmdCancelAlta)
        PanelControl8.Controls.Add(btnOK)
        PanelControl8.Controls.Add(LabelControl12)
        PanelControl8.Location = New System.Drawing.Point(0, 0)
        PanelControl8.Name = "PanelControl8"
        PanelControl8.Size = New System.Drawing.Size(1293, 37)
        PanelControl8.TabIndex = 1732
        '
        'slueAlmacen
        '
        slueAlmacen.EditValue = ""
        slueAlmacen.Location = New System.Drawing.Point(0, 0)
        slueAlmacen.Name = "slueAlmacen"
        slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueAlmacen.Properties.Appearance.Options.UseFont = True
        slueAlmacen.Properties.AutoHeight = False
        slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueAlmacen.Properties.NullText = ""
        slueAlmacen.Properties.PopupView = slueViewAlmacen
        slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueAlmacen.Size = New System.Drawing.Size(151, 36)
        slueAlmacen.TabIndex = 1734
        slueAlmacen.Tag = ""
        '
        'slueViewAlmacen
        '
        slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewAlmacen.Name = "slueViewAlmacen"
        slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'txtPorDto
        '
        txtPorDto.EditValue = "0"
        txtPorDto.Location = New System.Drawing.Point(1104, 0)
        txtPorDto.Name = "txtPorDto"
        txtPorDto.Properties.AccessibleName = "Porcentaje"
        txtPorDto.Properties.AdvancedModeOptions.Label = "Dto.:"
        txtPorDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPorDto.Properties.Appearance.Options.UseFont = True
        txtPorDto.Properties.Appearance.Options.UseTextOptions = True
        txtPorDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPorDto.Properties.AutoHeight = False
        txtPorDto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPorDto.Properties.NullText = "0"
        txtPorDto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPorDto.Size = New System.Drawing.Size(58, 36)
        txtPorDto.TabIndex = 1724
        txtPorDto.Tag = ""
        '
        'txtImporte
        '
        txtImporte.EditValue = 0
        txtImporte.Enabled = False
        txtImporte.Location = New System.Drawing.Point(1163, 0)
        txtImporte.Name = "txtImporte"
        txtImporte.Properties.AccessibleName = "Importe"
        txtImporte.Properties.AdvancedModeOptions.Label = "Importe:"
        txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtImporte.Properties.Appearance.Options.UseFont = True
        txtImporte.Properties.Appearance.Options.UseTextOptions = True
        txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtImporte.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        txtImporte.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtImporte.Properties.AutoHeight = False
        txtImporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        txtImporte.Properties.NullText = "0"
        txtImporte.Properties.ReadOnly = True
        txtImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtImporte.Size = New System.Drawing.Size(68, 36)
        txtImporte.TabIndex = 1731
        txtImporte.Tag = ""
        '
        'chkLote
        '
        chkLote.Enabled = False
        chkLote.EnterMoveNextControl = True
        chkLote.Location = New System.Drawing.Point(419, 0)
        chkLote.Name = "chkLote"
        chkLote.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkLote.Properties.Appearance.Options.UseFont = True
        chkLote.Properties.AutoHeight = False
        chkLote.Properties.AutoWidth = True
        chkLote.Properties.Caption = "Lote"
        chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        chkLote.Size = New System.Drawing.Size(51, 36)
        chkLote.TabIndex = 1732
        chkLote.Tag = ""
        chkLote.Visible = False
        '
        'txtReferencia
        '
        txtReferencia.EditValue = ""
        txtReferencia.Location = New System.Drawing.Point(467, 0)
        txtReferencia.Name = "txtReferencia"
        txtReferencia.Properties.AdvancedModeOptions.Label = "Referencia:"
        txtReferencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtReferencia.Properties.Appearance.Options.UseFont = True
        txtReferencia.Properties.AutoHeight = False
        txtReferencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtReferencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtReferencia.Size = New System.Drawing.Size(108, 36)
        txtReferencia.TabIndex = 1720
        txtReferencia.Tag = ""
        '
        'txtDescripcion
        '
        txtDescripcion.EditValue = ""
        txtDescripcion.Location = New System.Drawing.Point(576, 0)
        txtDescripcion.Name = "txtDescripcion"
        txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción:"
        txtDescripcion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDescripcion.Properties.Appearance.Options.UseFont = True
        txtDescripcion.Properties.AutoHeight = False
        txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDescripcion.Size = New System.Drawing.Size(393, 36)
        txtDescripcion.TabIndex = 1721
        txtDescripcion.Tag = ""
        '
        'txtCantidad
        '
        txtCantidad.EditValue = "0"
        txtCantidad.Location = New System.Drawing.Point(970, 0)
        txtCantidad.Name = "txtCantidad"
        txtCantidad.Properties.AccessibleName = "Cantidad"
        txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        txtCantidad.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCantidad.Properties.Appearance.Options.UseFont = True
        txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtCantidad.Properties.AutoHeight = False
        txtCantidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCantidad.Properties.NullText = "0"
        txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCantidad.Size = New System.Drawing.Size(64, 36)
        txtCantidad.TabIndex = 1722
        txtCantidad.Tag = ""
        '
        'txtPrecio
        '
        txtPrecio.EditValue = 0
        txtPrecio.Location = New System.Drawing.Point(1035, 0)
        txtPrecio.Name = "txtPrecio"
        txtPrecio.Properties.AccessibleName = "Precio"
        txtPrecio.Properties.AdvancedModeOptions.Label = "Precio:"
        txtPrecio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPrecio.Properties.Appearance.Options.UseFont = True
        txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPrecio.Properties.AutoHeight = False
        txtPrecio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPrecio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtPrecio.Properties.NullText = "0"
        txtPrecio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPrecio.Size = New System.Drawing.Size(68, 36)
        txtPrecio.TabIndex = 1723
        txtPrecio.Tag = ""
        '
        'LabelControl11
        '
        LabelControl11.AccessibleName = "COLORSKIN"
        LabelControl11.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl11.Appearance.Options.UseFont = True
        LabelControl11.Appearance.Options.UseForeColor = True
        LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl11.Location = New System.Drawing.Point(152, 0)
        LabelControl11.Name = "LabelControl11"
        LabelControl11.Size = New System.Drawing.Size(314, 36)
        LabelControl11.TabIndex = 2488
        '
        'cmdCancelAlta
        '
        cmdCancelAlta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        cmdCancelAlta.Appearance.Options.UseFont = True
        cmdCancelAlta.Appearance.Options.UseTextOptions = True
        cmdCancelAlta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdCancelAlta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        cmdCancelAlta.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelAlta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdCancelAlta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdCancelAlta.Location = New System.Drawing.Point(1265, 0)
        cmdCancelAlta.Name = "cmdCancelAlta"
        cmdCancelAlta.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdCancelAlta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdCancelAlta.Size = New System.Drawing.Size(27, 36)
        cmdCancelAlta.TabIndex = 1726
        cmdCancelAlta.Visible = False
        '
        'btnOK
        '
        btnOK.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnOK.Appearance.Options.UseFont = True
        btnOK.Appearance.Options.UseTextOptions = True
        btnOK.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnOK.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnOK.ImageOptions.SvgImage = CType(resources.GetObject("btnOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnOK.Location = New System.Drawing.Point(1237, 0)
        btnOK.Name = "btnOK"
        btnOK.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnOK.Size = New System.Drawing.Size(27, 36)
        btnOK.TabIndex = 1725
        btnOK.Visible = False
        '
        'LabelControl12
        '
        LabelControl12.AccessibleName = "COLORSKIN"
        LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Appearance.Options.UseForeColor = True
        LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl12.Dock = System.Windows.Forms.DockStyle.Right
        LabelControl12.Location = New System.Drawing.Point(1232, 0)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(61, 37)
        LabelControl12.TabIndex = 2489
        '
        'tnpAñadir
        '
        tnpAñadir.AccessibleName = "TRANSPARENTE"
        tnpAñadir.Appearance.Options.UseFont = True
        tnpAñadir.Buttons.Add(cmdF7Ref)
        tnpAñadir.Buttons.Add(cmdAnotacion)
        tnpAñadir.DefaultCategory.Name = "TileNavCategory7"
        tnpAñadir.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        tnpAñadir.Location = New System.Drawing.Point(0, 122)
        tnpAñadir.Name = "tnpAñadir"
        tnpAñadir.Size = New System.Drawing.Size(225, 36)
        tnpAñadir.TabIndex = 1715
        tnpAñadir.Text = "1"
        '
        'cmdF7Ref
        '
        cmdF7Ref.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        cmdF7Ref.Appearance.Options.UseFont = True
        cmdF7Ref.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        cmdF7Ref.AppearanceDisabled.Options.UseFont = True
        cmdF7Ref.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        cmdF7Ref.AppearanceHovered.Options.UseFont = True
        cmdF7Ref.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        cmdF7Ref.AppearanceSelected.Options.UseFont = True
        cmdF7Ref.Caption = "Artículos"
        cmdF7Ref.ImageOptions.SvgImage = CType(resources.GetObject("cmdF7Ref.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdF7Ref.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdF7Ref.Name = "cmdF7Ref"
        '
        'cmdAnotacion
        '
        cmdAnotacion.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        cmdAnotacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAnotacion.Appearance.Options.UseFont = True
        cmdAnotacion.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAnotacion.AppearanceDisabled.Options.UseFont = True
        cmdAnotacion.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        cmdAnotacion.AppearanceHovered.Options.UseFont = True
        cmdAnotacion.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        cmdAnotacion.AppearanceSelected.Options.UseFont = True
        cmdAnotacion.Caption = "Anotación"
        cmdAnotacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnotacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAnotacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdAnotacion.Name = "cmdAnotacion"
        '
        'GrupoDiasAlq
        '
        GrupoDiasAlq.AccessibleName = ""
        GrupoDiasAlq.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GrupoDiasAlq.Controls.Add(chkAplicarCoef)
        GrupoDiasAlq.Controls.Add(dtInicio)
        GrupoDiasAlq.Controls.Add(txtDiasAlq)
        GrupoDiasAlq.Controls.Add(dtFin)
        GrupoDiasAlq.Controls.Add(slueCoeficientes)
        GrupoDiasAlq.Location = New System.Drawing.Point(1060, 47)
        GrupoDiasAlq.Name = "GrupoDiasAlq"
        GrupoDiasAlq.Size = New System.Drawing.Size(171, 102)
        GrupoDiasAlq.TabIndex = 1731
        GrupoDiasAlq.Visible = False
        '
        'chkAplicarCoef
        '
        chkAplicarCoef.EditValue = True
        chkAplicarCoef.Location = New System.Drawing.Point(1, 75)
        chkAplicarCoef.Name = "chkAplicarCoef"
        chkAplicarCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkAplicarCoef.Properties.Appearance.Options.UseFont = True
        chkAplicarCoef.Properties.Appearance.Options.UseTextOptions = True
        chkAplicarCoef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkAplicarCoef.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkAplicarCoef.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkAplicarCoef.Properties.AutoHeight = False
        chkAplicarCoef.Properties.Caption = "Aplicar Coeficiente"
        chkAplicarCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkAplicarCoef.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkAplicarCoef.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkAplicarCoef.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        chkAplicarCoef.Size = New System.Drawing.Size(169, 26)
        chkAplicarCoef.TabIndex = 1608
        chkAplicarCoef.Tag = ""
        '
        'dtInicio
        '
        dtInicio.EditValue = ""
        dtInicio.EnterMoveNextControl = True
        dtInicio.Location = New System.Drawing.Point(1, 1)
        dtInicio.Name = "dtInicio"
        dtInicio.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        dtInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtInicio.Properties.Appearance.Options.UseFont = True
        dtInicio.Properties.AutoHeight = False
        dtInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtInicio.Properties.DisplayFormat.FormatString = ""
        dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtInicio.Properties.EditFormat.FormatString = ""
        dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtInicio.Properties.UseReadOnlyAppearance = False
        dtInicio.Size = New System.Drawing.Size(84, 36)
        dtInicio.TabIndex = 1726
        dtInicio.Tag = ""
        '
        'txtDiasAlq
        '
        txtDiasAlq.EditValue = ""
        txtDiasAlq.EnterMoveNextControl = True
        txtDiasAlq.Location = New System.Drawing.Point(1, 38)
        txtDiasAlq.Name = "txtDiasAlq"
        txtDiasAlq.Properties.AccessibleName = "Entero"
        txtDiasAlq.Properties.AdvancedModeOptions.Label = "Días:"
        txtDiasAlq.Properties.AutoHeight = False
        txtDiasAlq.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDiasAlq.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtDiasAlq.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtDiasAlq.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtDiasAlq.Properties.MaskSettings.Set("mask", "d")
        txtDiasAlq.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDiasAlq.Size = New System.Drawing.Size(84, 36)
        txtDiasAlq.TabIndex = 1725
        txtDiasAlq.Tag = ""
        '
        'dtFin
        '
        dtFin.EditValue = ""
        dtFin.EnterMoveNextControl = True
        dtFin.Location = New System.Drawing.Point(86, 1)
        dtFin.Name = "dtFin"
        dtFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        dtFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtFin.Properties.Appearance.Options.UseFont = True
        dtFin.Properties.AutoHeight = False
        dtFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFin.Properties.DisplayFormat.FormatString = ""
        dtFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFin.Properties.EditFormat.FormatString = ""
        dtFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFin.Properties.UseReadOnlyAppearance = False
        dtFin.Size = New System.Drawing.Size(84, 36)
        dtFin.TabIndex = 1729
        dtFin.Tag = ""
        '
        'slueCoeficientes
        '
        slueCoeficientes.EditValue = ""
        slueCoeficientes.Location = New System.Drawing.Point(86, 38)
        slueCoeficientes.Name = "slueCoeficientes"
        slueCoeficientes.Properties.AdvancedModeOptions.Label = "Coef.:"
        slueCoeficientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueCoeficientes.Properties.Appearance.Options.UseFont = True
        slueCoeficientes.Properties.AutoHeight = False
        slueCoeficientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueCoeficientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueCoeficientes.Properties.NullText = ""
        slueCoeficientes.Properties.PopupView = slueCoeficientesView
        slueCoeficientes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueCoeficientes.Size = New System.Drawing.Size(84, 36)
        slueCoeficientes.TabIndex = 1621
        slueCoeficientes.Tag = ""
        '
        'slueCoeficientesView
        '
        slueCoeficientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueCoeficientesView.Name = "slueCoeficientesView"
        slueCoeficientesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueCoeficientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueCoeficientesView.OptionsView.ShowGroupPanel = False
        '
        'PanelGrupos
        '
        PanelGrupos.AccessibleName = ""
        PanelGrupos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelGrupos.Controls.Add(txtGrupoRef)
        PanelGrupos.Controls.Add(chkMantener)
        PanelGrupos.Controls.Add(txtSubGrupoRef)
        PanelGrupos.Controls.Add(slueGrupoRef)
        PanelGrupos.Controls.Add(slueSubGrupoRef)
        PanelGrupos.Controls.Add(cmdGruposDoc)
        PanelGrupos.Location = New System.Drawing.Point(743, 47)
        PanelGrupos.Name = "PanelGrupos"
        PanelGrupos.Size = New System.Drawing.Size(311, 102)
        PanelGrupos.TabIndex = 1730
        PanelGrupos.Visible = False
        '
        'txtGrupoRef
        '
        txtGrupoRef.EditValue = ""
        txtGrupoRef.EnterMoveNextControl = True
        txtGrupoRef.Location = New System.Drawing.Point(1, 28)
        txtGrupoRef.Name = "txtGrupoRef"
        txtGrupoRef.Properties.AdvancedModeOptions.Label = "Grupo:"
        txtGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtGrupoRef.Properties.Appearance.Options.UseFont = True
        txtGrupoRef.Properties.AutoHeight = False
        txtGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtGrupoRef.Size = New System.Drawing.Size(284, 36)
        txtGrupoRef.TabIndex = 1641
        txtGrupoRef.Tag = ""
        '
        'chkMantener
        '
        chkMantener.EnterMoveNextControl = True
        chkMantener.Location = New System.Drawing.Point(1, 1)
        chkMantener.Name = "chkMantener"
        chkMantener.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkMantener.Properties.Appearance.Options.UseFont = True
        chkMantener.Properties.AutoHeight = False
        chkMantener.Properties.AutoWidth = True
        chkMantener.Properties.Caption = "Mantener Grupos"
        chkMantener.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkMantener.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkMantener.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkMantener.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        chkMantener.Size = New System.Drawing.Size(120, 26)
        chkMantener.TabIndex = 1644
        chkMantener.Tag = ""
        '
        'txtSubGrupoRef
        '
        txtSubGrupoRef.EditValue = ""
        txtSubGrupoRef.EnterMoveNextControl = True
        txtSubGrupoRef.Location = New System.Drawing.Point(1, 65)
        txtSubGrupoRef.Name = "txtSubGrupoRef"
        txtSubGrupoRef.Properties.AdvancedModeOptions.Label = "Subgrupo:"
        txtSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtSubGrupoRef.Properties.Appearance.Options.UseFont = True
        txtSubGrupoRef.Properties.AutoHeight = False
        txtSubGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtSubGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtSubGrupoRef.Size = New System.Drawing.Size(284, 36)
        txtSubGrupoRef.TabIndex = 1642
        txtSubGrupoRef.Tag = ""
        '
        'slueGrupoRef
        '
        slueGrupoRef.EditValue = ""
        slueGrupoRef.Location = New System.Drawing.Point(286, 28)
        slueGrupoRef.Name = "slueGrupoRef"
        slueGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueGrupoRef.Properties.Appearance.Options.UseFont = True
        slueGrupoRef.Properties.AutoHeight = False
        slueGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueGrupoRef.Properties.NullText = ""
        slueGrupoRef.Properties.PopupView = slueViewGrupoRef
        slueGrupoRef.Size = New System.Drawing.Size(24, 36)
        slueGrupoRef.TabIndex = 1619
        slueGrupoRef.Tag = ""
        '
        'slueViewGrupoRef
        '
        slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewGrupoRef.Name = "slueViewGrupoRef"
        slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'slueSubGrupoRef
        '
        slueSubGrupoRef.EditValue = ""
        slueSubGrupoRef.Location = New System.Drawing.Point(286, 65)
        slueSubGrupoRef.Name = "slueSubGrupoRef"
        slueSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueSubGrupoRef.Properties.Appearance.Options.UseFont = True
        slueSubGrupoRef.Properties.AutoHeight = False
        slueSubGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueSubGrupoRef.Properties.NullText = ""
        slueSubGrupoRef.Properties.PopupView = slueViewSubGrupoRef
        slueSubGrupoRef.Size = New System.Drawing.Size(24, 36)
        slueSubGrupoRef.TabIndex = 1618
        slueSubGrupoRef.Tag = ""
        '
        'slueViewSubGrupoRef
        '
        slueViewSubGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewSubGrupoRef.Name = "slueViewSubGrupoRef"
        slueViewSubGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewSubGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewSubGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'cmdGruposDoc
        '
        cmdGruposDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        cmdGruposDoc.Appearance.Options.UseFont = True
        cmdGruposDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdGruposDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdGruposDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdGruposDoc.Location = New System.Drawing.Point(119, 1)
        cmdGruposDoc.Name = "cmdGruposDoc"
        cmdGruposDoc.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdGruposDoc.Size = New System.Drawing.Size(191, 26)
        cmdGruposDoc.TabIndex = 1643
        cmdGruposDoc.Text = "Resumen de Grupos Utilizados"
        cmdGruposDoc.ToolTip = "Muestra los Grupos y SubGrupos de Referencias del Documento"
        '
        'lblInfoDtos
        '
        lblInfoDtos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        lblInfoDtos.Appearance.Options.UseFont = True
        lblInfoDtos.Appearance.Options.UseTextOptions = True
        lblInfoDtos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        lblInfoDtos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblInfoDtos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        lblInfoDtos.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        lblInfoDtos.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        lblInfoDtos.Location = New System.Drawing.Point(576, 43)
        lblInfoDtos.Name = "lblInfoDtos"
        lblInfoDtos.Size = New System.Drawing.Size(0, 15)
        lblInfoDtos.TabIndex = 1735
    End Sub

End Class
