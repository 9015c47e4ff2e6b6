Partial Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlFacturasEvento))
        LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Appearance.Options.UseForeColor = True
        LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl12.Location = New System.Drawing.Point(217, 0)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New System.Drawing.Size(249, 36)
        LabelControl12.TabIndex = 2488
        cmdCancelAlta.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        cmdCancelAlta.Appearance.Options.UseFont = True
        cmdCancelAlta.Appearance.Options.UseTextOptions = True
        cmdCancelAlta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        cmdCancelAlta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        cmdCancelAlta.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelAlta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdCancelAlta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdCancelAlta.Location = New System.Drawing.Point(1265, 0)
        cmdCancelAlta.Name = "cmdCancelAlta"
        cmdCancelAlta.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdCancelAlta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        cmdCancelAlta.Size = New System.Drawing.Size(27, 36)
        cmdCancelAlta.TabIndex = 1726
        cmdCancelAlta.Visible = False
        btnOK.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        btnOK.Appearance.Options.UseFont = True
        btnOK.Appearance.Options.UseTextOptions = True
        btnOK.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        btnOK.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnOK.ImageOptions.SvgImage = CType(resources.GetObject("btnOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnOK.Location = New System.Drawing.Point(1237, 0)
        btnOK.Name = "btnOK"
        btnOK.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnOK.Size = New System.Drawing.Size(27, 36)
        btnOK.TabIndex = 1725
        btnOK.Visible = False
        LabelControl19.AccessibleName = "COLORSKIN"
        LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl19.Appearance.Options.UseFont = True
        LabelControl19.Appearance.Options.UseForeColor = True
        LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl19.Dock = System.Windows.Forms.DockStyle.Right
        LabelControl19.Location = New System.Drawing.Point(1232, 0)
        LabelControl19.Name = "LabelControl19"
        LabelControl19.Size = New System.Drawing.Size(61, 37)
        LabelControl19.TabIndex = 2489
        TabPaneInfo.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TabPaneInfo.Appearance.Options.UseBorderColor = True
        TabPaneInfo.Controls.Add(TabPrecios)
        TabPaneInfo.Location = New System.Drawing.Point(1298, 0)
        TabPaneInfo.Name = "TabPaneInfo"
        TabPaneInfo.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        TabPaneInfo.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {TabPrecios})
        TabPaneInfo.RegularSize = New System.Drawing.Size(452, 158)
        TabPaneInfo.SelectedPage = TabPrecios
        TabPaneInfo.Size = New System.Drawing.Size(452, 158)
        TabPaneInfo.TabIndex = 2519
        TabPaneInfo.Text = "TabPane2"
        '
        'TabPrecios
        '
        TabPrecios.Caption = "Histórico de Precios y Descuentos"
        TabPrecios.Controls.Add(GridHisto)
        TabPrecios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabPrecios.Name = "TabPrecios"
        TabPrecios.Size = New System.Drawing.Size(452, 117)
        '
        'GridHisto
        '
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
        GridHisto.Size = New System.Drawing.Size(452, 117)
        GridHisto.TabIndex = 1337
        GridHisto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {GridHistoView})
        '
        'GridHistoView
        '
        GridHistoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {GridHistoBand})
        GridHistoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GridHistoView.GridControl = GridHisto
        GridHistoView.Name = "GridHistoView"
        GridHistoView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.VisualAndText
        GridHistoView.OptionsFind.FindDelay = 100
        GridHistoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        GridHistoView.OptionsFind.SearchInPreview = True
        GridHistoView.OptionsView.ShowGroupPanel = False
        '
        'GridHistoBand
        '
        GridHistoBand.Name = "GridHistoBand"
        GridHistoBand.VisibleIndex = 0
        '
        'tnpAñadir
        '
        tnpAñadir.AccessibleName = "TRANSPARENTE"
        tnpAñadir.Appearance.Options.UseFont = True
        tnpAñadir.Buttons.Add(cmdF7Ref)
        tnpAñadir.Buttons.Add(cmdAnotacion)
        tnpAñadir.Buttons.Add(cmdAddPack)
        tnpAñadir.Buttons.Add(nbTecnicos)
        tnpAñadir.Buttons.Add(nbAddTransporte)
        tnpAñadir.DefaultCategory.Name = "TileNavCategory4"
        tnpAñadir.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        tnpAñadir.Location = New System.Drawing.Point(0, 122)
        tnpAñadir.Name = "tnpAñadir"
        tnpAñadir.Size = New System.Drawing.Size(470, 36)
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
        'cmdAddPack
        '
        cmdAddPack.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        cmdAddPack.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAddPack.Appearance.Options.UseFont = True
        cmdAddPack.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdAddPack.AppearanceDisabled.Options.UseFont = True
        cmdAddPack.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        cmdAddPack.AppearanceHovered.Options.UseFont = True
        cmdAddPack.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        cmdAddPack.AppearanceSelected.Options.UseFont = True
        cmdAddPack.Caption = "Pack"
        cmdAddPack.ImageOptions.SvgImage = CType(resources.GetObject("cmdAddPack.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAddPack.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdAddPack.Name = "cmdAddPack"
        '
        'nbTecnicos
        '
        nbTecnicos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbTecnicos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        nbTecnicos.Appearance.Options.UseFont = True
        nbTecnicos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        nbTecnicos.AppearanceDisabled.Options.UseFont = True
        nbTecnicos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        nbTecnicos.AppearanceHovered.Options.UseFont = True
        nbTecnicos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        nbTecnicos.AppearanceSelected.Options.UseFont = True
        nbTecnicos.Caption = "Técnico"
        nbTecnicos.ImageOptions.SvgImage = CType(resources.GetObject("nbTecnicos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbTecnicos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        nbTecnicos.Name = "nbTecnicos"
        '
        'nbAddTransporte
        '
        nbAddTransporte.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbAddTransporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        nbAddTransporte.Appearance.Options.UseFont = True
        nbAddTransporte.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        nbAddTransporte.AppearanceDisabled.Options.UseFont = True
        nbAddTransporte.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        nbAddTransporte.AppearanceHovered.Options.UseFont = True
        nbAddTransporte.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        nbAddTransporte.AppearanceSelected.Options.UseFont = True
        nbAddTransporte.Caption = "Vehículo"
        nbAddTransporte.ImageOptions.SvgImage = CType(resources.GetObject("nbAddTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbAddTransporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        nbAddTransporte.Name = "nbAddTransporte"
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
        '
        'picImage
        '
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
        'LabelControl20
        '
        LabelControl20.AccessibleName = "COLORSKIN"
        LabelControl20.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl20.Appearance.Options.UseFont = True
        LabelControl20.Appearance.Options.UseForeColor = True
        LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl20.Dock = System.Windows.Forms.DockStyle.Fill
        LabelControl20.Location = New System.Drawing.Point(0, 0)
        LabelControl20.Name = "LabelControl20"
        LabelControl20.Size = New System.Drawing.Size(1819, 158)
        LabelControl20.TabIndex = 2521
        '
        'TabVeriFactu
        '
        TabVeriFactu.Caption = "Verifactu"
        TabVeriFactu.Controls.Add(HtmlContentControl3)
        TabVeriFactu.ImageOptions.SvgImage = CType(resources.GetObject("TabVeriFactu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabVeriFactu.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabVeriFactu.Name = "TabVeriFactu"
        TabVeriFactu.Size = New System.Drawing.Size(1841, 183)
        '
        'HtmlContentControl3
        '
        HtmlContentControl3.Controls.Add(PanelVeriFactu)
        HtmlContentControl3.Cursor = System.Windows.Forms.Cursors.Default
        HtmlContentControl3.Dock = System.Windows.Forms.DockStyle.Fill
        HtmlContentControl3.HtmlTemplate.Styles = resources.GetString("HtmlContentControl3.HtmlTemplate.Styles")
        HtmlContentControl3.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""c" &
    "ontent"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelVeriFactu"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        HtmlContentControl3.Location = New System.Drawing.Point(0, 0)
        HtmlContentControl3.Name = "HtmlContentControl3"
        HtmlContentControl3.Size = New System.Drawing.Size(1841, 183)
        HtmlContentControl3.TabIndex = 2592
        HtmlContentControl3.TabStop = False
        '
        'PanelVeriFactu
        '
        PanelVeriFactu.AccessibleName = "TRANSPARENTE"
        PanelVeriFactu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelVeriFactu.Controls.Add(TileNavPane1)
        PanelVeriFactu.Controls.Add(txtUuid)
        PanelVeriFactu.Controls.Add(btnEnviarVeriFactu)
        PanelVeriFactu.Location = New System.Drawing.Point(11, 11)
        PanelVeriFactu.Name = "PanelVeriFactu"
        PanelVeriFactu.Size = New System.Drawing.Size(1819, 158)
        PanelVeriFactu.TabIndex = 2472
        '
        'TileNavPane1
        '
        TileNavPane1.AccessibleName = "COLORSKIN"
        TileNavPane1.Buttons.Add(nbEstadoFacturaVF)
        TileNavPane1.DefaultCategory.Name = "TileNavCategory6"
        TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        TileNavPane1.Location = New System.Drawing.Point(268, 77)
        TileNavPane1.Name = "TileNavPane1"
        TileNavPane1.Size = New System.Drawing.Size(93, 25)
        TileNavPane1.TabIndex = 2524
        TileNavPane1.Text = "1"
        '
        'nbEstadoFacturaVF
        '
        nbEstadoFacturaVF.Appearance.BackColor = System.Drawing.Color.Red
        nbEstadoFacturaVF.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        nbEstadoFacturaVF.Appearance.ForeColor = System.Drawing.Color.White
        nbEstadoFacturaVF.Appearance.Options.UseBackColor = True
        nbEstadoFacturaVF.Appearance.Options.UseFont = True
        nbEstadoFacturaVF.Appearance.Options.UseForeColor = True
        nbEstadoFacturaVF.AppearanceDisabled.BackColor = System.Drawing.Color.Red
        nbEstadoFacturaVF.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        nbEstadoFacturaVF.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        nbEstadoFacturaVF.AppearanceDisabled.Options.UseBackColor = True
        nbEstadoFacturaVF.AppearanceDisabled.Options.UseFont = True
        nbEstadoFacturaVF.AppearanceDisabled.Options.UseForeColor = True
        nbEstadoFacturaVF.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        nbEstadoFacturaVF.AppearanceHovered.Options.UseFont = True
        nbEstadoFacturaVF.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        nbEstadoFacturaVF.AppearanceSelected.Options.UseFont = True
        nbEstadoFacturaVF.Caption = "Pendiente"
        nbEstadoFacturaVF.Name = "nbEstadoFacturaVF"
        '
        'txtUuid
        '
        txtUuid.EditValue = ""
        txtUuid.Enabled = False
        txtUuid.EnterMoveNextControl = True
        txtUuid.Location = New System.Drawing.Point(26, 72)
        txtUuid.Name = "txtUuid"
        txtUuid.Properties.AccessibleName = "Entero"
        txtUuid.Properties.AdvancedModeOptions.Label = "Uuid:"
        txtUuid.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtUuid.Properties.Appearance.Options.UseFont = True
        txtUuid.Properties.AutoHeight = False
        txtUuid.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtUuid.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtUuid.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtUuid.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtUuid.Size = New System.Drawing.Size(98, 36)
        txtUuid.TabIndex = 2523
        txtUuid.Tag = ""
        txtUuid.ToolTipTitle = "Código"
        '
        'btnEnviarVeriFactu
        '
        btnEnviarVeriFactu.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnEnviarVeriFactu.Appearance.Options.UseFont = True
        btnEnviarVeriFactu.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        btnEnviarVeriFactu.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        btnEnviarVeriFactu.ImageOptions.SvgImage = CType(resources.GetObject("btnEnviarVeriFactu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnEnviarVeriFactu.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnEnviarVeriFactu.Location = New System.Drawing.Point(13, 16)
        btnEnviarVeriFactu.Name = "btnEnviarVeriFactu"
        btnEnviarVeriFactu.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        btnEnviarVeriFactu.Size = New System.Drawing.Size(172, 36)
        btnEnviarVeriFactu.TabIndex = 2522
        btnEnviarVeriFactu.Text = "Enviar Factura VeriFactu"
        '
        'PanelControl6
        '
        PanelControl6.AccessibleName = "COLORSKIN"
        PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl6.Controls.Add(CtlBarraMtoGestion1)
        PanelControl6.Dock = System.Windows.Forms.DockStyle.Left
        PanelControl6.Location = New System.Drawing.Point(0, 48)
        PanelControl6.Name = "PanelControl6"
        PanelControl6.Size = New System.Drawing.Size(144, 224)
        PanelControl6.TabIndex = 2520
        '
        'CtlBarraMtoGestion1
        '
        CtlBarraMtoGestion1.Appearance.BackColor = System.Drawing.Color.White
        CtlBarraMtoGestion1.Appearance.Options.UseBackColor = True
        CtlBarraMtoGestion1.BotonImprimir = False
        CtlBarraMtoGestion1.Dock = System.Windows.Forms.DockStyle.Fill
        CtlBarraMtoGestion1.Location = New System.Drawing.Point(0, 0)
        CtlBarraMtoGestion1.ModoBarra = Nothing
        CtlBarraMtoGestion1.Name = "CtlBarraMtoGestion1"
        CtlBarraMtoGestion1.Size = New System.Drawing.Size(144, 224)
        CtlBarraMtoGestion1.TabIndex = 1721
        '
        'LabelControl2
        '
        LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        LabelControl2.Location = New System.Drawing.Point(0, 0)
    End Sub

End Class
