Partial Class frmPresupuestosProve
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(frmPresupuestosProve))
        btnOK.ImageOptions.SvgImageSize = New Size(16, 16)
        btnOK.Location = New Point(1237, 0)
        btnOK.Name = "btnOK"
        btnOK.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        btnOK.Size = New Size(27, 36)
        btnOK.TabIndex = 1725
        btnOK.Visible = False
        LabelControl12.AccessibleName = "COLORSKIN"
        LabelControl12.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl12.Appearance.Options.UseFont = True
        LabelControl12.Appearance.Options.UseForeColor = True
        LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl12.Dock = DockStyle.Right
        LabelControl12.Location = New Point(1232, 0)
        LabelControl12.Name = "LabelControl12"
        LabelControl12.Size = New Size(61, 37)
        LabelControl12.TabIndex = 2489
        TabPaneInfo.Appearance.BorderColor = Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        TabPaneInfo.Appearance.Options.UseBorderColor = True
        TabPaneInfo.Controls.Add(TabPrecios)
        TabPaneInfo.Location = New Point(1298, 0)
        TabPaneInfo.Name = "TabPaneInfo"
        TabPaneInfo.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        TabPaneInfo.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {TabPrecios})
        TabPaneInfo.RegularSize = New Size(452, 158)
        TabPaneInfo.SelectedPage = TabPrecios
        TabPaneInfo.Size = New Size(452, 158)
        TabPaneInfo.TabIndex = 2519
        TabPaneInfo.Text = "TabPane2"
        TabPrecios.Caption = "Histórico de Precios y Descuentos"
        TabPrecios.Controls.Add(GridHisto)
        TabPrecios.ImageOptions.SvgImageSize = New Size(16, 16)
        TabPrecios.Name = "TabPrecios"
        TabPrecios.Size = New Size(452, 117)
        GridHisto.AllowDrop = True
        GridHisto.Dock = DockStyle.Fill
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
        GridHisto.Location = New Point(0, 0)
        GridHisto.MainView = GridHistoView
        GridHisto.Name = "GridHisto"
        GridHisto.Size = New Size(452, 117)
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
        tnpAñadir.AccessibleName = "TRANSPARENTE"
        tnpAñadir.Appearance.Options.UseFont = True
        tnpAñadir.Buttons.Add(cmdF7Ref)
        tnpAñadir.Buttons.Add(cmdAnotacion)
        tnpAñadir.DefaultCategory.Name = "TileNavCategory2"
        tnpAñadir.DefaultCategory.Tile.DropDownOptions.BeakColor = Color.Empty
        tnpAñadir.Location = New Point(0, 122)
        tnpAñadir.Name = "tnpAñadir"
        tnpAñadir.Size = New Size(225, 36)
        tnpAñadir.TabIndex = 1715
        tnpAñadir.Text = "1"
        cmdF7Ref.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        cmdF7Ref.Appearance.Options.UseFont = True
        cmdF7Ref.AppearanceDisabled.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        cmdF7Ref.AppearanceDisabled.Options.UseFont = True
        cmdF7Ref.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        cmdF7Ref.AppearanceHovered.Options.UseFont = True
        cmdF7Ref.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        cmdF7Ref.AppearanceSelected.Options.UseFont = True
        cmdF7Ref.Caption = "Artículos"
        cmdF7Ref.ImageOptions.SvgImage = CType(resources.GetObject("cmdF7Ref.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdF7Ref.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdF7Ref.Name = "cmdF7Ref"
        cmdAnotacion.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        cmdAnotacion.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        cmdAnotacion.Appearance.Options.UseFont = True
        cmdAnotacion.AppearanceDisabled.Font = New Font("Segoe UI Semibold", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        cmdAnotacion.AppearanceDisabled.Options.UseFont = True
        cmdAnotacion.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        cmdAnotacion.AppearanceHovered.Options.UseFont = True
        cmdAnotacion.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        cmdAnotacion.AppearanceSelected.Options.UseFont = True
        cmdAnotacion.Caption = "Anotación"
        cmdAnotacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnotacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAnotacion.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdAnotacion.Name = "cmdAnotacion"
        GrupoDiasAlq.AccessibleName = ""
        GrupoDiasAlq.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GrupoDiasAlq.Controls.Add(chkAplicarCoef)
        GrupoDiasAlq.Controls.Add(dtInicio)
        GrupoDiasAlq.Controls.Add(txtDiasAlq)
        GrupoDiasAlq.Controls.Add(dtFin)
        GrupoDiasAlq.Controls.Add(slueCoeficientes)
        GrupoDiasAlq.Location = New Point(1060, 47)
        GrupoDiasAlq.Name = "GrupoDiasAlq"
        GrupoDiasAlq.Size = New Size(171, 102)
        GrupoDiasAlq.TabIndex = 1731
        GrupoDiasAlq.Visible = False
        chkAplicarCoef.EditValue = True
        chkAplicarCoef.Location = New Point(1, 75)
        chkAplicarCoef.Name = "chkAplicarCoef"
        chkAplicarCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkAplicarCoef.Properties.Appearance.Options.UseFont = True
        chkAplicarCoef.Properties.Appearance.Options.UseTextOptions = True
        chkAplicarCoef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkAplicarCoef.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        chkAplicarCoef.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkAplicarCoef.Properties.AutoHeight = False
        chkAplicarCoef.Properties.Caption = "Aplicar Coeficiente"
        chkAplicarCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkAplicarCoef.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkAplicarCoef.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkAplicarCoef.Properties.CheckBoxOptions.SvgImageSize = New Size(24, 23)
        chkAplicarCoef.Size = New Size(169, 26)
        chkAplicarCoef.TabIndex = 1608
        chkAplicarCoef.Tag = ""
        dtInicio.EditValue = ""
        dtInicio.EnterMoveNextControl = True
        dtInicio.Location = New Point(1, 1)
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
        dtInicio.Size = New Size(84, 36)
        dtInicio.TabIndex = 1726
        dtInicio.Tag = ""
        txtDiasAlq.EditValue = ""
        txtDiasAlq.EnterMoveNextControl = True
        txtDiasAlq.Location = New Point(1, 38)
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
        txtDiasAlq.Size = New Size(84, 36)
        txtDiasAlq.TabIndex = 1725
        txtDiasAlq.Tag = ""
        dtFin.EditValue = ""
        dtFin.EnterMoveNextControl = True
        dtFin.Location = New Point(86, 1)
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
        dtFin.Size = New Size(84, 36)
        dtFin.TabIndex = 1729
        dtFin.Tag = ""
        slueCoeficientes.EditValue = ""
        slueCoeficientes.Location = New Point(86, 38)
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
        slueCoeficientes.Size = New Size(84, 36)
        slueCoeficientes.TabIndex = 1621
        slueCoeficientes.Tag = ""
        slueCoeficientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueCoeficientesView.Name = "slueCoeficientesView"
        slueCoeficientesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueCoeficientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueCoeficientesView.OptionsView.ShowGroupPanel = False
        PanelGrupos.AccessibleName = ""
        PanelGrupos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelGrupos.Controls.Add(txtGrupoRef)
        PanelGrupos.Controls.Add(chkMantener)
        PanelGrupos.Controls.Add(txtSubGrupoRef)
        PanelGrupos.Controls.Add(slueGrupoRef)
        PanelGrupos.Controls.Add(slueSubGrupoRef)
        PanelGrupos.Controls.Add(cmdGruposDoc)
        PanelGrupos.Location = New Point(743, 47)
        PanelGrupos.Name = "PanelGrupos"
        PanelGrupos.Size = New Size(311, 102)
        PanelGrupos.TabIndex = 1730
        PanelGrupos.Visible = False
        txtGrupoRef.EditValue = ""
        txtGrupoRef.EnterMoveNextControl = True
        txtGrupoRef.Location = New Point(1, 28)
        txtGrupoRef.Name = "txtGrupoRef"
        txtGrupoRef.Properties.AdvancedModeOptions.Label = "Grupo:"
        txtGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtGrupoRef.Properties.Appearance.Options.UseFont = True
        txtGrupoRef.Properties.AutoHeight = False
        txtGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtGrupoRef.Size = New Size(284, 36)
        txtGrupoRef.TabIndex = 1641
        txtGrupoRef.Tag = ""
        chkMantener.EnterMoveNextControl = True
        chkMantener.Location = New Point(1, 1)
        chkMantener.Name = "chkMantener"
        chkMantener.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkMantener.Properties.Appearance.Options.UseFont = True
        chkMantener.Properties.AutoHeight = False
        chkMantener.Properties.AutoWidth = True
        chkMantener.Properties.Caption = "Mantener Grupos"
        chkMantener.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkMantener.Properties.CheckBoxOptions.SvgColorChecked = Color.LimeGreen
        chkMantener.Properties.CheckBoxOptions.SvgColorUnchecked = Color.Gainsboro
        chkMantener.Properties.CheckBoxOptions.SvgImageSize = New Size(24, 23)
        chkMantener.Size = New Size(120, 26)
        chkMantener.TabIndex = 1644
        chkMantener.Tag = ""
        txtSubGrupoRef.EditValue = ""
        txtSubGrupoRef.EnterMoveNextControl = True
        txtSubGrupoRef.Location = New Point(1, 65)
        txtSubGrupoRef.Name = "txtSubGrupoRef"
        txtSubGrupoRef.Properties.AdvancedModeOptions.Label = "Subgrupo:"
        txtSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtSubGrupoRef.Properties.Appearance.Options.UseFont = True
        txtSubGrupoRef.Properties.AutoHeight = False
        txtSubGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtSubGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtSubGrupoRef.Size = New Size(284, 36)
        txtSubGrupoRef.TabIndex = 1642
        txtSubGrupoRef.Tag = ""
        slueGrupoRef.EditValue = ""
        slueGrupoRef.Location = New Point(286, 28)
        slueGrupoRef.Name = "slueGrupoRef"
        slueGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueGrupoRef.Properties.Appearance.Options.UseFont = True
        slueGrupoRef.Properties.AutoHeight = False
        slueGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueGrupoRef.Properties.NullText = ""
        slueGrupoRef.Properties.PopupView = slueViewGrupoRef
        slueGrupoRef.Size = New Size(24, 36)
        slueGrupoRef.TabIndex = 1619
        slueGrupoRef.Tag = ""
        slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewGrupoRef.Name = "slueViewGrupoRef"
        slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        slueSubGrupoRef.EditValue = ""
        slueSubGrupoRef.Location = New Point(286, 65)
        slueSubGrupoRef.Name = "slueSubGrupoRef"
        slueSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueSubGrupoRef.Properties.Appearance.Options.UseFont = True
        slueSubGrupoRef.Properties.AutoHeight = False
        slueSubGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueSubGrupoRef.Properties.NullText = ""
        slueSubGrupoRef.Properties.PopupView = slueViewSubGrupoRef
        slueSubGrupoRef.Size = New Size(24, 36)
        slueSubGrupoRef.TabIndex = 1618
        slueSubGrupoRef.Tag = ""
        slueViewSubGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewSubGrupoRef.Name = "slueViewSubGrupoRef"
        slueViewSubGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewSubGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewSubGrupoRef.OptionsView.ShowGroupPanel = False
        cmdGruposDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        cmdGruposDoc.Appearance.Options.UseFont = True
        cmdGruposDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdGruposDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdGruposDoc.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdGruposDoc.Location = New Point(119, 1)
        cmdGruposDoc.Name = "cmdGruposDoc"
        cmdGruposDoc.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdGruposDoc.Size = New Size(191, 26)
        cmdGruposDoc.TabIndex = 1643
        cmdGruposDoc.Text = "Resumen de Grupos Utilizados"
        cmdGruposDoc.ToolTip = "Muestra los Grupos y SubGrupos de Referencias del Documento"
        lblInfoDtos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        lblInfoDtos.Appearance.Options.UseFont = True
        lblInfoDtos.Appearance.Options.UseTextOptions = True
        lblInfoDtos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        lblInfoDtos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        lblInfoDtos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        lblInfoDtos.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        lblInfoDtos.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        lblInfoDtos.Location = New Point(959, 41)
        lblInfoDtos.Name = "lblInfoDtos"
        lblInfoDtos.Size = New Size(0, 15)
        lblInfoDtos.TabIndex = 1735
        LabelControl10.AccessibleName = "COLORSKIN"
        LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl10.Appearance.Options.UseFont = True
        LabelControl10.Appearance.Options.UseForeColor = True
        LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl10.Dock = DockStyle.Fill
        LabelControl10.Location = New Point(0, 0)
        LabelControl10.Name = "LabelControl10"
        LabelControl10.Size = New Size(1732, 158)
        LabelControl10.TabIndex = 2521
        PanelControl6.AccessibleName = "COLORSKIN"
        PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl6.Controls.Add(CtlBarraMtoGestion1)
        PanelControl6.Dock = DockStyle.Left
        PanelControl6.Location = New Point(0, 48)
        PanelControl6.Name = "PanelControl6"
        PanelControl6.Size = New Size(144, 224)
        PanelControl6.TabIndex = 1760
        CtlBarraMtoGestion1.Appearance.BackColor = Color.White
        CtlBarraMtoGestion1.Appearance.Options.UseBackColor = True
        CtlBarraMtoGestion1.BotonImprimir = False
        CtlBarraMtoGestion1.Dock = DockStyle.Fill
        CtlBarraMtoGestion1.Location = New Point(0, 0)
        CtlBarraMtoGestion1.ModoBarra = Nothing
        CtlBarraMtoGestion1.Name = "CtlBarraMtoGestion1"
        CtlBarraMtoGestion1.Size = New Size(144, 224)
        CtlBarraMtoGestion1.TabIndex = 1721
        PanelControl5.Appearance.BackColor = Color.White
        PanelControl5.Appearance.Options.UseBackColor = True
        PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl5.Controls.Add(LabelControl25)
        PanelControl5.Controls.Add(TileNavPane2)
        PanelControl5.Controls.Add(tnpBotonera)
        PanelControl5.Dock = DockStyle.Top
        PanelControl5.Location = New Point(0, 0)
        PanelControl5.Name = "PanelControl5"
        PanelControl5.Size = New Size(1898, 48)
        PanelControl5.TabIndex = 2514
        LabelControl25.AccessibleName = "NOCAMBIAR"
        LabelControl25.Appearance.BackColor = Color.Goldenrod
        LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl25.Appearance.Options.UseBackColor = True
        LabelControl25.Appearance.Options.UseFont = True
        LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl25.Dock = DockStyle.Top
        LabelControl25.Location = New Point(0, 0)
        LabelControl25.Name = "LabelControl25"
        LabelControl25.Size = New Size(1898, 4)
        LabelControl25.TabIndex = 2524
        TileNavPane2.AccessibleName = "TRANSPARENTE"
        TileNavPane2.BackColor = Color.Transparent
        TileNavPane2.Buttons.Add(cmdRegAnterior)
        TileNavPane2.Buttons.Add(nbInfo)
        TileNavPane2.Buttons.Add(cmdRegSiguiente)
        TileNavPane2.DefaultCategory.Name = "TileNavCategory6"
        TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = Color.Empty
        TileNavPane2.Location = New Point(1440, 10)
        TileNavPane2.Name = "TileNavPane2"
        TileNavPane2.Size = New Size(435, 36)
        TileNavPane2.TabIndex = 2523
        TileNavPane2.Text = "1"
        cmdRegAnterior.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        cmdRegAnterior.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        cmdRegAnterior.Appearance.Options.UseFont = True
        cmdRegAnterior.AppearanceDisabled.Font = New Font("Segoe UI Semibold", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        cmdRegAnterior.AppearanceDisabled.Options.UseFont = True
        cmdRegAnterior.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        cmdRegAnterior.AppearanceHovered.Options.UseFont = True
        cmdRegAnterior.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        cmdRegAnterior.AppearanceSelected.Options.UseFont = True
        cmdRegAnterior.Caption = Nothing
        cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdRegAnterior.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdRegAnterior.Name = "cmdRegAnterior"
        nbInfo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        nbInfo.Appearance.Font = New Font("Segoe UI", 12.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        nbInfo.Appearance.Options.UseFont = True
        nbInfo.AppearanceDisabled.Font = New Font("Segoe UI", 12.0!, FontStyle.Bold)
        nbInfo.AppearanceDisabled.Options.UseFont = True
        nbInfo.AppearanceHovered.Font = New Font("Segoe UI", 12.0!, FontStyle.Bold)
        nbInfo.AppearanceHovered.Options.UseFont = True
        nbInfo.AppearanceSelected.Font = New Font("Segoe UI", 12.0!, FontStyle.Bold)
        nbInfo.AppearanceSelected.Options.UseFont = True
        nbInfo.Caption = "PRESUPUESTOS PROVEEDORES"
        nbInfo.ImageOptions.SvgImageSize = New Size(16, 16)
        nbInfo.Name = "nbInfo"
        cmdRegSiguiente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        cmdRegSiguiente.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        cmdRegSiguiente.Appearance.Options.UseFont = True
        cmdRegSiguiente.AppearanceDisabled.Font = New Font("Segoe UI Semibold", 8.25!, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
        cmdRegSiguiente.AppearanceDisabled.Options.UseFont = True
        cmdRegSiguiente.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        cmdRegSiguiente.AppearanceHovered.Options.UseFont = True
        cmdRegSiguiente.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, FontStyle.Bold)
        cmdRegSiguiente.AppearanceSelected.Options.UseFont = True
        cmdRegSiguiente.Caption = Nothing
        cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdRegSiguiente.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdRegSiguiente.Name = "cmdRegSiguiente"
        tnpBotonera.AccessibleName = "TRANSPARENTE"
        tnpBotonera.BackColor = Color.Transparent
        tnpBotonera.Buttons.Add(aceBuscar)
        tnpBotonera.Buttons.Add(NavButton3)
        tnpBotonera.Buttons.Add(nbModoBarra)
        tnpBotonera.Buttons.Add(nbAdjuntos)
        tnpBotonera.Buttons.Add(nbConversa)
        tnpBotonera.Buttons.Add(nbIncidencias)
        tnpBotonera.Buttons.Add(nbCrm)
        tnpBotonera.Buttons.Add(cmdFacturarDoc)
        tnpBotonera.DefaultCategory.Name = "TileNavCategory4"
        tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = Color.Empty
        tnpBotonera.Location = New Point(0, 10)
        tnpBotonera.Name = "tnpBotonera"
        tnpBotonera.Size = New Size(1440, 36)
        tnpBotonera.TabIndex = 1702
        tnpBotonera.Text = "1"
        aceBuscar.Caption = "BUSCAR"
        aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        aceBuscar.ImageOptions.SvgImageSize = New Size(16, 16)
        aceBuscar.Name = "aceBuscar"
        NavButton3.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        NavButton3.Caption = Nothing
        NavButton3.Enabled = False
        NavButton3.Name = "NavButton3"
        NavButton3.Padding = New Padding(48, -1, -1, -1)
        nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        nbModoBarra.Appearance.BackColor = Color.Gold
        nbModoBarra.Appearance.ForeColor = Color.Black
        nbModoBarra.Appearance.Options.UseBackColor = True
        nbModoBarra.Appearance.Options.UseForeColor = True
        nbModoBarra.Caption = "CONSULTAS"
        nbModoBarra.Name = "nbModoBarra"
        nbAdjuntos.Caption = "Adjuntos"
        nbAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbAdjuntos.ImageOptions.SvgImageSize = New Size(16, 16)
        nbAdjuntos.Name = "nbAdjuntos"
        nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        nbConversa.Caption = "Conversaciones"
        nbConversa.ImageOptions.SvgImage = CType(resources.GetObject("nbConversa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbConversa.ImageOptions.SvgImageSize = New Size(16, 16)
        nbConversa.Name = "nbConversa"
        nbIncidencias.Caption = "Incidencias"
        nbIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("nbIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbIncidencias.ImageOptions.SvgImageSize = New Size(16, 16)
        nbIncidencias.Name = "nbIncidencias"
        nbCrm.Caption = "CRM"
        nbCrm.ImageOptions.SvgImage = CType(resources.GetObject("nbCrm.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbCrm.ImageOptions.SvgImageSize = New Size(16, 16)
        nbCrm.Name = "nbCrm"
        cmdFacturarDoc.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        cmdFacturarDoc.Caption = "Pedido"
        cmdFacturarDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdFacturarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdFacturarDoc.ImageOptions.SvgImageSize = New Size(16, 16)
        cmdFacturarDoc.Name = "cmdFacturarDoc"
        cmdFacturarDoc.Visible = False
        TileNavCategory3.Name = "TileNavCategory3"
        TileNavCategory3.Tile.DropDownOptions.BeakColor = Color.Empty
        TileNavCategory7.Name = "TileNavCategory7"
        TileNavCategory7.Tile.DropDownOptions.BeakColor = Color.Empty
        LabelControl2.Appearance.BackColor = Color.White
        LabelControl2.Appearance.Options.UseBackColor = True
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Dock = DockStyle.Left
        LabelControl2.Location = New Point(0, 0)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New Size(15, 765)
        LabelControl2.TabIndex = 2537
        LabelControl1.Appearance.BackColor = Color.White
        LabelControl1.Appearance.Options.UseBackColor = True
        LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl1.Dock = DockStyle.Right
        LabelControl1.Location = New Point(1913, 0)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New Size(15, 765)
        LabelControl1.TabIndex = 2538
        gridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {gridDetallesBand})
        gridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        gridDetallesView.GridControl = gridDetalles
        gridDetallesView.Name = "gridDetallesView"
        gridDetallesView.OptionsSelection.MultiSelect = True
        gridDetallesView.OptionsView.ShowGroupPanel = False
        gridDetallesBand.Name = "gridDetallesBand"
        gridDetallesBand.VisibleIndex = 0
        gridDetalles.AllowDrop = True
        gridDetalles.Dock = DockStyle.Fill
        gridDetalles.Location = New Point(0, 25)
        gridDetalles.MainView = gridDetallesView
        gridDetalles.Name = "gridDetalles"
        gridDetalles.Size = New Size(1898, 355)
        gridDetalles.TabIndex = 1599
        gridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {gridDetallesView})
        TabPaneMedio.Controls.Add(TabDetalles)
        TabPaneMedio.Controls.Add(TabResumenIva)
        TabPaneMedio.Controls.Add(TabContrato)
        TabPaneMedio.Dock = DockStyle.Fill
        TabPaneMedio.Location = New Point(0, 272)
        TabPaneMedio.Name = "TabPaneMedio"
        TabPaneMedio.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        TabPaneMedio.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {TabDetalles, TabResumenIva, TabContrato})
        TabPaneMedio.RegularSize = New Size(1898, 421)
        TabPaneMedio.SelectedPage = TabDetalles
    End Sub

End Class
