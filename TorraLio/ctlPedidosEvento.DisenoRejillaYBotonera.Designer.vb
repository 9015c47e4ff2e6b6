Partial Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents nbTecnicos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAddTransporte As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents GrupoDiasAlq As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkAplicarCoef As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueCoeficientes As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueCoeficientesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelGrupos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkMantener As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents slueGrupoRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewGrupoRef As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents slueSubGrupoRef As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewSubGrupoRef As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdGruposDoc As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblInfoDtos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane2 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents tnpBotonera As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbCerrar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents aceBuscar As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton3 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbModoBarra As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbFirma As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbAdjuntos As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbConversa As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbIncidencias As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbCrm As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton11 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbLaser As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbVerOrdenCarga As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents cmdFacturarDoc As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents TileNavCategory8 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents gridDetallesView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents gridDetallesBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents DDGridDetallesView As DevExpress.Utils.DragDrop.DragDropEvents
    Friend WithEvents gridDetalles As DevExpress.XtraGrid.GridControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavCategory7 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory9 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavCategory10 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TabPaneMedio As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabDetalles As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabResumenIva As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents PanelBuscar As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cmdMax As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdComprobarDispo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents aceDetalles As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents cmdMin As DevExpress.XtraEditors.SimpleButton

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As ComponentModel.ComponentResourceManager = New ComponentModel.ComponentResourceManager(GetType(ctlPedidosEvento))
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem24 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.nbTecnicos.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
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
        Me.nbAddTransporte.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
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
        Me.lblInfoDtos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInfoDtos.LineLocation = DevExpress.XtraEditors.LineLocation.Far
        Me.lblInfoDtos.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblInfoDtos.Location = New System.Drawing.Point(576, 43)
        Me.lblInfoDtos.Name = "lblInfoDtos"
        Me.lblInfoDtos.Size = New System.Drawing.Size(0, 15)
        Me.lblInfoDtos.TabIndex = 1735
        '
        'LabelControl10
        '
        Me.LabelControl10.AccessibleName = "COLORSKIN"
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl10.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(1788, 158)
        Me.LabelControl10.TabIndex = 2521
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl25)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        Me.PanelControl5.Controls.Add(Me.tnpBotonera)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1954, 48)
        Me.PanelControl5.TabIndex = 2514
        '
        'LabelControl25
        '
        Me.LabelControl25.AccessibleName = "NOCAMBIAR"
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.LimeGreen
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1954, 4)
        Me.LabelControl25.TabIndex = 2523
        '
        'tnpBotonera
        '
        Me.tnpBotonera.AccessibleName = "TRANSPARENTE"
        Me.tnpBotonera.BackColor = System.Drawing.Color.Transparent
        Me.tnpBotonera.Buttons.Add(Me.nbCerrar)
        Me.tnpBotonera.Buttons.Add(Me.aceBuscar)
        Me.tnpBotonera.Buttons.Add(Me.NavButton3)
        Me.tnpBotonera.Buttons.Add(Me.nbModoBarra)
        Me.tnpBotonera.Buttons.Add(Me.nbFirma)
        Me.tnpBotonera.Buttons.Add(Me.nbAdjuntos)
        Me.tnpBotonera.Buttons.Add(Me.nbConversa)
        Me.tnpBotonera.Buttons.Add(Me.nbIncidencias)
        Me.tnpBotonera.Buttons.Add(Me.nbCrm)
        Me.tnpBotonera.Buttons.Add(Me.NavButton11)
        Me.tnpBotonera.Buttons.Add(Me.nbLaser)
        Me.tnpBotonera.Buttons.Add(Me.nbVerOrdenCarga)
        Me.tnpBotonera.Buttons.Add(Me.cmdFacturarDoc)
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory6"
        Me.tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(0, 10)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(1336, 36)
        Me.tnpBotonera.TabIndex = 1702
        Me.tnpBotonera.Text = "1"
        '
        'nbCerrar
        '
        Me.nbCerrar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbCerrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbCerrar.Appearance.Options.UseFont = True
        Me.nbCerrar.Caption = "Salir"
        Me.nbCerrar.ImageOptions.SvgImage = CType(resources.GetObject("nbCerrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCerrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCerrar.Name = "nbCerrar"
        '
        'aceBuscar
        '
        Me.aceBuscar.Caption = "BUSCAR"
        Me.aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceBuscar.Name = "aceBuscar"
        '
        'NavButton3
        '
        Me.NavButton3.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton3.Caption = Nothing
        Me.NavButton3.Enabled = False
        Me.NavButton3.Name = "NavButton3"
        Me.NavButton3.Padding = New System.Windows.Forms.Padding(48, -1, -1, -1)
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.Gold
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.Black
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'nbFirma
        '
        Me.nbFirma.Caption = "Firma Digital"
        Me.nbFirma.ImageOptions.SvgImage = CType(resources.GetObject("nbFirma.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFirma.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFirma.Name = "nbFirma"
        Me.nbFirma.Padding = New System.Windows.Forms.Padding(9)
        Me.nbFirma.Visible = False
        '
        'nbAdjuntos
        '
        Me.nbAdjuntos.Caption = "Adjuntos"
        Me.nbAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAdjuntos.Name = "nbAdjuntos"
        '
        'nbConversa
        '
        Me.nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbConversa.Caption = "Conversaciones"
        Me.nbConversa.ImageOptions.SvgImage = CType(resources.GetObject("nbConversa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConversa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConversa.Name = "nbConversa"
        '
        'nbIncidencias
        '
        Me.nbIncidencias.Caption = "Incidencias"
        Me.nbIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("nbIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbIncidencias.Name = "nbIncidencias"
        '
        'nbCrm
        '
        Me.nbCrm.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbCrm.Caption = "CRM"
        Me.nbCrm.ImageOptions.SvgImage = CType(resources.GetObject("nbCrm.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCrm.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCrm.Name = "nbCrm"
        '
        'NavButton11
        '
        Me.NavButton11.Caption = Nothing
        Me.NavButton11.Name = "NavButton11"
        Me.NavButton11.Padding = New System.Windows.Forms.Padding(50, -1, -1, -1)
        '
        'nbLaser
        '
        Me.nbLaser.Caption = "Salida de Material"
        Me.nbLaser.ImageOptions.SvgImage = CType(resources.GetObject("nbLaser.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbLaser.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbLaser.Name = "nbLaser"
        ToolTipItem23.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem23.Text = "Realizar Salida de Material"
        SuperToolTip23.Items.Add(ToolTipItem23)
        Me.nbLaser.SuperTip = SuperToolTip23
        Me.nbLaser.Visible = False
        '
        'nbVerOrdenCarga
        '
        Me.nbVerOrdenCarga.Caption = "Orden Carga"
        Me.nbVerOrdenCarga.ImageOptions.SvgImage = CType(resources.GetObject("nbVerOrdenCarga.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVerOrdenCarga.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVerOrdenCarga.Name = "nbVerOrdenCarga"
        Me.nbVerOrdenCarga.Visible = False
        '
        'cmdFacturarDoc
        '
        Me.cmdFacturarDoc.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdFacturarDoc.Caption = "Albarán"
        Me.cmdFacturarDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdFacturarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFacturarDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFacturarDoc.Name = "cmdFacturarDoc"
        '
        'TileNavCategory8
        '
        Me.TileNavCategory8.Name = "TileNavCategory8"
        Me.TileNavCategory8.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'gridDetallesView
        '
        Me.gridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridDetallesBand})
        Me.BehaviorManager1.SetBehaviors(Me.gridDetallesView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDGridDetallesView)})
        Me.gridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gridDetallesView.GridControl = Me.gridDetalles
        Me.gridDetallesView.Name = "gridDetallesView"
        Me.gridDetallesView.OptionsSelection.MultiSelect = True
        Me.gridDetallesView.OptionsView.ShowGroupPanel = False
        '
        'gridDetallesBand
        '
        Me.gridDetallesBand.Name = "gridDetallesBand"
        Me.gridDetallesBand.VisibleIndex = 0
        '
        'gridDetalles
        '
        Me.gridDetalles.AllowDrop = True
        Me.gridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridDetalles.Location = New System.Drawing.Point(0, 25)
        Me.gridDetalles.MainView = Me.gridDetallesView
        Me.gridDetalles.Name = "gridDetalles"
        Me.gridDetalles.Size = New System.Drawing.Size(1954, 379)
        Me.gridDetalles.TabIndex = 1599
        Me.gridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridDetallesView})
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 789)
        Me.LabelControl2.TabIndex = 2542
        '
        'TileNavCategory7
        '
        Me.TileNavCategory7.Name = "TileNavCategory7"
        Me.TileNavCategory7.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory9
        '
        Me.TileNavCategory9.Name = "TileNavCategory9"
        Me.TileNavCategory9.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory10
        '
        Me.TileNavCategory10.Name = "TileNavCategory10"
        Me.TileNavCategory10.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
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
        Me.TabPaneMedio.RegularSize = New System.Drawing.Size(1954, 445)
        Me.TabPaneMedio.SelectedPage = Me.TabDetalles
        Me.TabPaneMedio.Size = New System.Drawing.Size(1954, 445)
        Me.TabPaneMedio.TabIndex = 2551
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
        Me.TabDetalles.Size = New System.Drawing.Size(1954, 404)
        '
        'PanelBuscar
        '
        Me.PanelBuscar.AccessibleName = "COLORSKIN"
        Me.PanelBuscar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBuscar.Controls.Add(Me.cmdMax)
        Me.PanelBuscar.Controls.Add(Me.cmdComprobarDispo)
        Me.PanelBuscar.Controls.Add(Me.scBuscarDetalles)
        Me.PanelBuscar.Controls.Add(Me.aceDetalles)
        Me.PanelBuscar.Controls.Add(Me.cmdMin)
        Me.PanelBuscar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBuscar.Location = New System.Drawing.Point(0, 0)
        Me.PanelBuscar.Name = "PanelBuscar"
        Me.PanelBuscar.Size = New System.Drawing.Size(1954, 25)
        Me.PanelBuscar.TabIndex = 1188
        '
        'cmdMax
        '
        Me.cmdMax.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMax.Appearance.Options.UseFont = True
        Me.cmdMax.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdMax.ImageOptions.SvgImage = CType(resources.GetObject("cmdMax.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMax.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMax.Location = New System.Drawing.Point(203, 0)
        Me.cmdMax.Name = "cmdMax"
        Me.cmdMax.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdMax.Size = New System.Drawing.Size(27, 24)
        Me.cmdMax.TabIndex = 2488
        Me.cmdMax.ToolTip = "Maximizar Rejilla"
        '
        'cmdComprobarDispo
        '
        Me.cmdComprobarDispo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdComprobarDispo.Appearance.Options.UseFont = True
        Me.cmdComprobarDispo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdComprobarDispo.ImageOptions.SvgImage = CType(resources.GetObject("cmdComprobarDispo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdComprobarDispo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdComprobarDispo.Location = New System.Drawing.Point(252, 0)
        Me.cmdComprobarDispo.Name = "cmdComprobarDispo"
        Me.cmdComprobarDispo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdComprobarDispo.Size = New System.Drawing.Size(27, 24)
        ToolTipTitleItem24.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem24.Text = "Acción:"
        ToolTipItem24.AllowHtmlText = DevExpress.Utils.DefaultBoolean.[True]
        ToolTipItem24.Text = "Recalcula la Disponibilidad de <b>Todos </b>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "los Artículos del Pedido"
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipSeparatorItem24)
        SuperToolTip24.Items.Add(ToolTipItem24)
        Me.cmdComprobarDispo.SuperTip = SuperToolTip24
        Me.cmdComprobarDispo.TabIndex = 2487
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
