Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesClientes))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.lblStock.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblStock.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblStock.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblStock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStock.Location = New System.Drawing.Point(0, 15)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(452, 102)
        Me.lblStock.TabIndex = 1618
        Me.lblStock.Text = "STOCK"
        '
        'lblInfoNoControlDisp
        '
        Me.lblInfoNoControlDisp.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoNoControlDisp.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoNoControlDisp.Appearance.Options.UseFont = True
        Me.lblInfoNoControlDisp.Appearance.Options.UseForeColor = True
        Me.lblInfoNoControlDisp.Appearance.Options.UseTextOptions = True
        Me.lblInfoNoControlDisp.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblInfoNoControlDisp.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInfoNoControlDisp.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfoNoControlDisp.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfoNoControlDisp.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.lblInfoNoControlDisp.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblInfoNoControlDisp.Location = New System.Drawing.Point(0, 0)
        Me.lblInfoNoControlDisp.Name = "lblInfoNoControlDisp"
        Me.lblInfoNoControlDisp.Size = New System.Drawing.Size(258, 15)
        Me.lblInfoNoControlDisp.TabIndex = 1737
        Me.lblInfoNoControlDisp.Text = "CONTROL DE DISPONIBILIDAD DESACTIVADO"
        Me.lblInfoNoControlDisp.Visible = False
        '
        'TabPrecios
        '
        Me.TabPrecios.Caption = "Histórico de Precios y Descuentos"
        Me.TabPrecios.Controls.Add(Me.GridHisto)
        Me.TabPrecios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPrecios.Name = "TabPrecios"
        Me.TabPrecios.Size = New System.Drawing.Size(450, 117)
        '
        'GridHisto
        '
        Me.GridHisto.AllowDrop = True
        Me.GridHisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHisto.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridHisto.Location = New System.Drawing.Point(0, 0)
        Me.GridHisto.MainView = Me.GridHistoView
        Me.GridHisto.Name = "GridHisto"
        Me.GridHisto.Size = New System.Drawing.Size(450, 117)
        Me.GridHisto.TabIndex = 1337
        Me.GridHisto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridHistoView})
        '
        'GridHistoView
        '
        Me.GridHistoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridHistoBand})
        Me.GridHistoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridHistoView.GridControl = Me.GridHisto
        Me.GridHistoView.Name = "GridHistoView"
        Me.GridHistoView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.VisualAndText
        Me.GridHistoView.OptionsFind.FindDelay = 100
        Me.GridHistoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridHistoView.OptionsFind.SearchInPreview = True
        Me.GridHistoView.OptionsView.ShowGroupPanel = False
        '
        'GridHistoBand
        '
        Me.GridHistoBand.Name = "GridHistoBand"
        Me.GridHistoBand.VisibleIndex = 0
        '
        'tnpAñadir
        '
        Me.tnpAñadir.AccessibleName = "TRANSPARENTE"
        Me.tnpAñadir.Appearance.Options.UseFont = True
        Me.tnpAñadir.Buttons.Add(Me.cmdF7Ref)
        Me.tnpAñadir.Buttons.Add(Me.cmdAnotacion)
        Me.tnpAñadir.Buttons.Add(Me.cmdAddPack)
        Me.tnpAñadir.Buttons.Add(Me.nbTecnicos)
        Me.tnpAñadir.Buttons.Add(Me.nbAddTransporte)
        Me.tnpAñadir.DefaultCategory.Name = "TileNavCategory5"
        Me.tnpAñadir.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpAñadir.Location = New System.Drawing.Point(0, 122)
        Me.tnpAñadir.Name = "tnpAñadir"
        Me.tnpAñadir.Size = New System.Drawing.Size(470, 36)
        Me.tnpAñadir.TabIndex = 1715
        Me.tnpAñadir.Text = "1"
        '
        'cmdF7Ref
        '
        Me.cmdF7Ref.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.Appearance.Options.UseFont = True
        Me.cmdF7Ref.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.AppearanceDisabled.Options.UseFont = True
        Me.cmdF7Ref.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.AppearanceHovered.Options.UseFont = True
        Me.cmdF7Ref.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.AppearanceSelected.Options.UseFont = True
        Me.cmdF7Ref.Caption = "Artículos"
        Me.cmdF7Ref.ImageOptions.SvgImage = CType(resources.GetObject("cmdF7Ref.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdF7Ref.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdF7Ref.Name = "cmdF7Ref"
        '
        'cmdAnotacion
        '
        Me.cmdAnotacion.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdAnotacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnotacion.Appearance.Options.UseFont = True
        Me.cmdAnotacion.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnotacion.AppearanceDisabled.Options.UseFont = True
        Me.cmdAnotacion.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceHovered.Options.UseFont = True
        Me.cmdAnotacion.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceSelected.Options.UseFont = True
        Me.cmdAnotacion.Caption = "Anotación"
        Me.cmdAnotacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnotacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnotacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnotacion.Name = "cmdAnotacion"
        '
        'cmdAddPack
        '
        Me.cmdAddPack.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdAddPack.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddPack.Appearance.Options.UseFont = True
        Me.cmdAddPack.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAddPack.AppearanceDisabled.Options.UseFont = True
        Me.cmdAddPack.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAddPack.AppearanceHovered.Options.UseFont = True
        Me.cmdAddPack.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAddPack.AppearanceSelected.Options.UseFont = True
        Me.cmdAddPack.Caption = "Pack"
        Me.cmdAddPack.ImageOptions.SvgImage = CType(resources.GetObject("cmdAddPack.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAddPack.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAddPack.Name = "cmdAddPack"
        '
        'nbTecnicos
        '
        Me.nbTecnicos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbTecnicos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTecnicos.Appearance.Options.UseFont = True
        Me.nbTecnicos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTecnicos.AppearanceDisabled.Options.UseFont = True
        Me.nbTecnicos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTecnicos.AppearanceHovered.Options.UseFont = True
        Me.nbTecnicos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbTecnicos.AppearanceSelected.Options.UseFont = True
        Me.nbTecnicos.Caption = "Técnico"
        Me.nbTecnicos.ImageOptions.SvgImage = CType(resources.GetObject("nbTecnicos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbTecnicos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbTecnicos.Name = "nbTecnicos"
        '
        'nbAddTransporte
        '
        Me.nbAddTransporte.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbAddTransporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAddTransporte.Appearance.Options.UseFont = True
        Me.nbAddTransporte.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAddTransporte.AppearanceDisabled.Options.UseFont = True
        Me.nbAddTransporte.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAddTransporte.AppearanceHovered.Options.UseFont = True
        Me.nbAddTransporte.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAddTransporte.AppearanceSelected.Options.UseFont = True
        Me.nbAddTransporte.Caption = "Vehículo"
        Me.nbAddTransporte.ImageOptions.SvgImage = CType(resources.GetObject("nbAddTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAddTransporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAddTransporte.Name = "nbAddTransporte"
        '
        'GrupoDiasAlq
        '
        Me.GrupoDiasAlq.AccessibleName = ""
        Me.GrupoDiasAlq.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GrupoDiasAlq.Controls.Add(Me.chkAplicarCoef)
        Me.GrupoDiasAlq.Controls.Add(Me.dtInicio)
        Me.GrupoDiasAlq.Controls.Add(Me.txtDiasAlq)
        Me.GrupoDiasAlq.Controls.Add(Me.dtFin)
        Me.GrupoDiasAlq.Controls.Add(Me.slueCoeficientes)
        Me.GrupoDiasAlq.Location = New System.Drawing.Point(1060, 47)
        Me.GrupoDiasAlq.Name = "GrupoDiasAlq"
        Me.GrupoDiasAlq.Size = New System.Drawing.Size(171, 102)
        Me.GrupoDiasAlq.TabIndex = 1731
        Me.GrupoDiasAlq.Visible = False
        '
        'chkAplicarCoef
        '
        Me.chkAplicarCoef.EditValue = True
        Me.chkAplicarCoef.Location = New System.Drawing.Point(1, 75)
        Me.chkAplicarCoef.Name = "chkAplicarCoef"
        Me.chkAplicarCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkAplicarCoef.Properties.Appearance.Options.UseFont = True
        Me.chkAplicarCoef.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAplicarCoef.Properties.AutoHeight = False
        Me.chkAplicarCoef.Properties.Caption = "Aplicar Coeficiente"
        Me.chkAplicarCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkAplicarCoef.Size = New System.Drawing.Size(169, 26)
        Me.chkAplicarCoef.TabIndex = 1608
        Me.chkAplicarCoef.Tag = ""
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = ""
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(1, 1)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        Me.dtInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtInicio.Properties.Appearance.Options.UseFont = True
        Me.dtInicio.Properties.AutoHeight = False
        Me.dtInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = ""
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Properties.UseReadOnlyAppearance = False
        Me.dtInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtInicio.TabIndex = 1726
        Me.dtInicio.Tag = ""
        '
        'txtDiasAlq
        '
        Me.txtDiasAlq.EditValue = ""
        Me.txtDiasAlq.EnterMoveNextControl = True
        Me.txtDiasAlq.Location = New System.Drawing.Point(1, 38)
        Me.txtDiasAlq.Name = "txtDiasAlq"
        Me.txtDiasAlq.Properties.AccessibleName = "Entero"
        Me.txtDiasAlq.Properties.AdvancedModeOptions.Label = "Días:"
        Me.txtDiasAlq.Properties.AutoHeight = False
        Me.txtDiasAlq.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDiasAlq.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasAlq.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDiasAlq.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtDiasAlq.Properties.MaskSettings.Set("mask", "d")
        Me.txtDiasAlq.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDiasAlq.Size = New System.Drawing.Size(84, 36)
        Me.txtDiasAlq.TabIndex = 1725
        Me.txtDiasAlq.Tag = ""
        '
        'dtFin
        '
        Me.dtFin.EditValue = ""
        Me.dtFin.EnterMoveNextControl = True
        Me.dtFin.Location = New System.Drawing.Point(86, 1)
        Me.dtFin.Name = "dtFin"
        Me.dtFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        Me.dtFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFin.Properties.Appearance.Options.UseFont = True
        Me.dtFin.Properties.AutoHeight = False
        Me.dtFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFin.Properties.EditFormat.FormatString = ""
        Me.dtFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFin.Properties.UseReadOnlyAppearance = False
        Me.dtFin.Size = New System.Drawing.Size(84, 36)
        Me.dtFin.TabIndex = 1729
        Me.dtFin.Tag = ""
        '
        'slueCoeficientes
        '
        Me.slueCoeficientes.EditValue = ""
        Me.slueCoeficientes.Location = New System.Drawing.Point(86, 38)
        Me.slueCoeficientes.Name = "slueCoeficientes"
        Me.slueCoeficientes.Properties.AdvancedModeOptions.Label = "Coef.:"
        Me.slueCoeficientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueCoeficientes.Properties.Appearance.Options.UseFont = True
        Me.slueCoeficientes.Properties.AutoHeight = False
        Me.slueCoeficientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCoeficientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCoeficientes.Properties.NullText = ""
        Me.slueCoeficientes.Properties.PopupView = Me.slueCoeficientesView
        Me.slueCoeficientes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCoeficientes.Size = New System.Drawing.Size(84, 36)
        Me.slueCoeficientes.TabIndex = 1621
        Me.slueCoeficientes.Tag = ""
        '
        'slueCoeficientesView
        '
        Me.slueCoeficientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCoeficientesView.Name = "slueCoeficientesView"
        Me.slueCoeficientesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCoeficientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCoeficientesView.OptionsView.ShowGroupPanel = False
        '
        'PanelGrupos
        '
        Me.PanelGrupos.AccessibleName = ""
        Me.PanelGrupos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelGrupos.Controls.Add(Me.txtGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.chkMantener)
        Me.PanelGrupos.Controls.Add(Me.txtSubGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.slueGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.slueSubGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.cmdGruposDoc)
        Me.PanelGrupos.Location = New System.Drawing.Point(743, 47)
        Me.PanelGrupos.Name = "PanelGrupos"
        Me.PanelGrupos.Size = New System.Drawing.Size(311, 102)
        Me.PanelGrupos.TabIndex = 1730
        Me.PanelGrupos.Visible = False
        '
        'txtGrupoRef
        '
        Me.txtGrupoRef.EditValue = ""
        Me.txtGrupoRef.EnterMoveNextControl = True
        Me.txtGrupoRef.Location = New System.Drawing.Point(1, 28)
        Me.txtGrupoRef.Name = "txtGrupoRef"
        Me.txtGrupoRef.Properties.AdvancedModeOptions.Label = "Grupo:"
        Me.txtGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.txtGrupoRef.Properties.AutoHeight = False
        Me.txtGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGrupoRef.Size = New System.Drawing.Size(284, 36)
        Me.txtGrupoRef.TabIndex = 1641
        Me.txtGrupoRef.Tag = ""
        '
        'chkMantener
        '
        Me.chkMantener.EnterMoveNextControl = True
        Me.chkMantener.Location = New System.Drawing.Point(1, 1)
        Me.chkMantener.Name = "chkMantener"
        Me.chkMantener.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkMantener.Properties.Appearance.Options.UseFont = True
        Me.chkMantener.Properties.AutoHeight = False
        Me.chkMantener.Properties.AutoWidth = True
        Me.chkMantener.Properties.Caption = "Mantener Grupos"
        Me.chkMantener.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMantener.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMantener.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMantener.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkMantener.Size = New System.Drawing.Size(120, 26)
        Me.chkMantener.TabIndex = 1644
        Me.chkMantener.Tag = ""
        '
        'txtSubGrupoRef
        '
        Me.txtSubGrupoRef.EditValue = ""
        Me.txtSubGrupoRef.EnterMoveNextControl = True
        Me.txtSubGrupoRef.Location = New System.Drawing.Point(1, 65)
        Me.txtSubGrupoRef.Name = "txtSubGrupoRef"
        Me.txtSubGrupoRef.Properties.AdvancedModeOptions.Label = "Subgrupo:"
        Me.txtSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSubGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.txtSubGrupoRef.Properties.AutoHeight = False
        Me.txtSubGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSubGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSubGrupoRef.Size = New System.Drawing.Size(284, 36)
        Me.txtSubGrupoRef.TabIndex = 1642
        Me.txtSubGrupoRef.Tag = ""
        '
        'slueGrupoRef
        '
        Me.slueGrupoRef.EditValue = ""
        Me.slueGrupoRef.Location = New System.Drawing.Point(286, 28)
        Me.slueGrupoRef.Name = "slueGrupoRef"
        Me.slueGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueGrupoRef.Properties.AutoHeight = False
        Me.slueGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoRef.Properties.NullText = ""
        Me.slueGrupoRef.Properties.PopupView = Me.slueViewGrupoRef
        Me.slueGrupoRef.Size = New System.Drawing.Size(24, 36)
        Me.slueGrupoRef.TabIndex = 1619
        Me.slueGrupoRef.Tag = ""
        '
        'slueViewGrupoRef
        '
        Me.slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoRef.Name = "slueViewGrupoRef"
        Me.slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'slueSubGrupoRef
        '
        Me.slueSubGrupoRef.EditValue = ""
        Me.slueSubGrupoRef.Location = New System.Drawing.Point(286, 65)
        Me.slueSubGrupoRef.Name = "slueSubGrupoRef"
        Me.slueSubGrupoRef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueSubGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueSubGrupoRef.Properties.AutoHeight = False
        Me.slueSubGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubGrupoRef.Properties.NullText = ""
        Me.slueSubGrupoRef.Properties.PopupView = Me.slueViewSubGrupoRef
        Me.slueSubGrupoRef.Size = New System.Drawing.Size(24, 36)
        Me.slueSubGrupoRef.TabIndex = 1618
        Me.slueSubGrupoRef.Tag = ""
        '
        'slueViewSubGrupoRef
        '
        Me.slueViewSubGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubGrupoRef.Name = "slueViewSubGrupoRef"
        Me.slueViewSubGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'cmdGruposDoc
        '
        Me.cmdGruposDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdGruposDoc.Appearance.Options.UseFont = True
        Me.cmdGruposDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdGruposDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGruposDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGruposDoc.Location = New System.Drawing.Point(119, 1)
        Me.cmdGruposDoc.Name = "cmdGruposDoc"
        Me.cmdGruposDoc.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGruposDoc.Size = New System.Drawing.Size(191, 26)
        Me.cmdGruposDoc.TabIndex = 1643
        Me.cmdGruposDoc.Text = "Resumen de Grupos Utilizados"
        Me.cmdGruposDoc.ToolTip = "Muestra los Grupos y SubGrupos de Referencias del Documento"
        '
        'lblInfoDtos
        '
        Me.lblInfoDtos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblInfoDtos.Appearance.Options.UseFont = True
        Me.lblInfoDtos.Appearance.Options.UseTextOptions = True
        Me.lblInfoDtos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblInfoDtos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInfoDtos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfoDtos.LineLocation = DevExpress.XtraEditors.LineLocation.Bottom
        Me.lblInfoDtos.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblInfoDtos.Location = New System.Drawing.Point(576, 43)
        Me.lblInfoDtos.Name = "lblInfoDtos"
        Me.lblInfoDtos.Size = New System.Drawing.Size(0, 15)
        Me.lblInfoDtos.TabIndex = 1735
        '
        'picImage
        '
        Me.picImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImage.Location = New System.Drawing.Point(467, 36)
        Me.picImage.Name = "picImage"
        Me.picImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picImage.Properties.Appearance.Options.UseBackColor = True
        Me.picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImage.Properties.ShowMenu = False
        Me.picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picImage.Size = New System.Drawing.Size(185, 124)
        Me.picImage.TabIndex = 1727
        Me.picImage.Tag = ""
        Me.picImage.Visible = False
        '
        'LabelControl10
        '
        Me.LabelControl10.AccessibleName = "COLORSKIN"
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl10.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(1732, 158)
        Me.LabelControl10.TabIndex = 2521
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = "COLORSKIN"
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.CtlBarraMtoGestion1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl6.Location = New System.Drawing.Point(0, 48)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(144, 224)
        Me.PanelControl6.TabIndex = 2518
        '
        'CtlBarraMtoGestion1
        '
        Me.CtlBarraMtoGestion1.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMtoGestion1.Appearance.Options.UseBackColor = True
        Me.CtlBarraMtoGestion1.BotonImprimir = False
        Me.CtlBarraMtoGestion1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBarraMtoGestion1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMtoGestion1.ModoBarra = Nothing
        Me.CtlBarraMtoGestion1.Name = "CtlBarraMtoGestion1"
        Me.CtlBarraMtoGestion1.Size = New System.Drawing.Size(144, 224)
        Me.CtlBarraMtoGestion1.TabIndex = 1721
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 767)
        Me.LabelControl2.TabIndex = 2557
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1913, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 767)
        Me.LabelControl1.TabIndex = 2558
        '
        'TabPaneMedio
        '
        Me.TabPaneMedio.Controls.Add(Me.TabDetalles)
        Me.TabPaneMedio.Controls.Add(Me.TabResumenIva)
        Me.TabPaneMedio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPaneMedio.Location = New System.Drawing.Point(0, 272)
        Me.TabPaneMedio.Name = "TabPaneMedio"
        Me.TabPaneMedio.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPaneMedio.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDetalles, Me.TabResumenIva})
        Me.TabPaneMedio.RegularSize = New System.Drawing.Size(1898, 423)
        Me.TabPaneMedio.SelectedPage = Me.TabDetalles
        Me.TabPaneMedio.Size = New System.Drawing.Size(1898, 423)
        Me.TabPaneMedio.TabIndex = 2605
        Me.TabPaneMedio.Text = "TabPane2"
        '
        'TabDetalles
        '
        Me.TabDetalles.Caption = "Detalles"
        Me.TabDetalles.Controls.Add(Me.gridDetalles)
        Me.TabDetalles.Controls.Add(Me.PanelBuscar)
        Me.TabDetalles.ImageOptions.SvgImage = CType(resources.GetObject("TabDetalles.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDetalles.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDetalles.Name = "TabDetalles"
        Me.TabDetalles.Size = New System.Drawing.Size(1898, 382)
        '
        'PanelBuscar
        '
        Me.PanelBuscar.AccessibleName = "COLORSKIN"
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.cmdComprobarDispo)
        Me.PanelBuscar.Controls.Add(Me.scBuscarDetalles)
        Me.PanelBuscar.Controls.Add(Me.aceDetalles)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1898, 25)
        Me.PanelBuscar.TabIndex = 1188
        '
        'cmdComprobarDispo
        '
        Me.cmdComprobarDispo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdComprobarDispo.Appearance.Options.UseFont = True
        Me.cmdComprobarDispo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdComprobarDispo.ImageOptions.SvgImage = CType(resources.GetObject("cmdComprobarDispo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdComprobarDispo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdComprobarDispo.Location = New System.Drawing.Point(212, 0)
        Me.cmdComprobarDispo.Name = "cmdComprobarDispo"
        Me.cmdComprobarDispo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdComprobarDispo.Size = New System.Drawing.Size(27, 24)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem1.Text = "Recalcula la Disponibilidad de <b>Todos </b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "los Artículos del Albarán"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdComprobarDispo.SuperTip = SuperToolTip1
        Me.cmdComprobarDispo.TabIndex = 2488
        Me.cmdComprobarDispo.Visible = False
        '
        'scBuscarDetalles
        '
        Me.scBuscarDetalles.Client = Me.gridDetalles
        Me.scBuscarDetalles.Location = New System.Drawing.Point(0, 0)
        Me.scBuscarDetalles.Name = "scBuscarDetalles"
        Me.scBuscarDetalles.Properties.AutoHeight = False
        Me.scBuscarDetalles.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    End Sub

End Class
