Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
        Me.chkNoModelo347.Tag = "bNoMod347"
        Me.chkNoModelo347.ToolTipTitle = "No Incluir en el Modelo 347"
        Me.txtPorRetencion.EditValue = ""
        Me.txtPorRetencion.EnterMoveNextControl = True
        Me.txtPorRetencion.Location = New System.Drawing.Point(0, 111)
        Me.txtPorRetencion.Name = "txtPorRetencion"
        Me.txtPorRetencion.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRetencion.Properties.AdvancedModeOptions.Label = "% Retención:"
        Me.txtPorRetencion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorRetencion.Properties.Appearance.Options.UseFont = True
        Me.txtPorRetencion.Properties.AutoHeight = False
        Me.txtPorRetencion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorRetencion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRetencion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRetencion.Properties.Mask.BeepOnError = True
        Me.txtPorRetencion.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorRetencion.Properties.MaskSettings.Set("mask", "p")
        Me.txtPorRetencion.Properties.NullText = "0"
        Me.txtPorRetencion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorRetencion.Properties.ValidateOnEnterKey = True
        Me.txtPorRetencion.Size = New System.Drawing.Size(245, 36)
        Me.txtPorRetencion.TabIndex = 76
        Me.txtPorRetencion.Tag = "numPorRetencion"
        Me.txtPorRetencion.ToolTipTitle = "Porcentaje de Retención"
        '
        'chkMonoIva
        '
        Me.chkMonoIva.EnterMoveNextControl = True
        Me.chkMonoIva.Location = New System.Drawing.Point(0, 214)
        Me.chkMonoIva.Name = "chkMonoIva"
        Me.chkMonoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMonoIva.Properties.Appearance.Options.UseFont = True
        Me.chkMonoIva.Properties.Appearance.Options.UseTextOptions = True
        Me.chkMonoIva.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkMonoIva.Properties.AutoHeight = False
        Me.chkMonoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkMonoIva.Properties.Caption = "Utilizar el Tipo de IVA del Cliente"
        Me.chkMonoIva.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMonoIva.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkMonoIva.Size = New System.Drawing.Size(245, 29)
        Me.chkMonoIva.TabIndex = 51
        Me.chkMonoIva.Tag = "bolMonoIva"
        Me.chkMonoIva.ToolTipTitle = "Utilizar el Tipo de IVA del Cliente"
        '
        'txtPorRecFin
        '
        Me.txtPorRecFin.EditValue = ""
        Me.txtPorRecFin.EnterMoveNextControl = True
        Me.txtPorRecFin.Location = New System.Drawing.Point(0, 148)
        Me.txtPorRecFin.Name = "txtPorRecFin"
        Me.txtPorRecFin.Properties.AccessibleName = "Porcentaje"
        Me.txtPorRecFin.Properties.AdvancedModeOptions.Label = "% Recargo Financiero:"
        Me.txtPorRecFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorRecFin.Properties.Appearance.Options.UseFont = True
        Me.txtPorRecFin.Properties.AutoHeight = False
        Me.txtPorRecFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorRecFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRecFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorRecFin.Properties.Mask.BeepOnError = True
        Me.txtPorRecFin.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorRecFin.Properties.MaskSettings.Set("mask", "p")
        Me.txtPorRecFin.Properties.NullText = "0"
        Me.txtPorRecFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorRecFin.Properties.ValidateOnEnterKey = True
        Me.txtPorRecFin.Size = New System.Drawing.Size(245, 36)
        Me.txtPorRecFin.TabIndex = 77
        Me.txtPorRecFin.Tag = "numPorRecFin"
        Me.txtPorRecFin.ToolTipTitle = "Porcentaje Recargo Financiero"
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(0, 215)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(245, 117)
        Me.LabelControl3.TabIndex = 2605
        '
        'HtmlContentControl2
        '
        Me.HtmlContentControl2.Controls.Add(Me.PanelFormatos)
        Me.HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        Me.HtmlContentControl2.HtmlTemplate.Template = resources.GetString("HtmlContentControl2.HtmlTemplate.Template")
        Me.HtmlContentControl2.Location = New System.Drawing.Point(885, 3)
        Me.HtmlContentControl2.Name = "HtmlContentControl2"
        Me.HtmlContentControl2.Size = New System.Drawing.Size(271, 371)
        Me.HtmlContentControl2.TabIndex = 2632
        Me.HtmlContentControl2.TabStop = False
        '
        'PanelFormatos
        '
        Me.PanelFormatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelFormatos.Controls.Add(Me.LabelControl7)
        Me.PanelFormatos.Controls.Add(Me.slueFormatoPre)
        Me.PanelFormatos.Controls.Add(Me.slueFormatoPed)
        Me.PanelFormatos.Controls.Add(Me.slueFormatoFac)
        Me.PanelFormatos.Controls.Add(Me.slueFormatoAlb)
        Me.PanelFormatos.Controls.Add(Me.slueSeriePre)
        Me.PanelFormatos.Controls.Add(Me.slueSerieFac)
        Me.PanelFormatos.Controls.Add(Me.slueSeriePed)
        Me.PanelFormatos.Controls.Add(Me.slueSerieAlb)
        Me.PanelFormatos.Location = New System.Drawing.Point(11, 27)
        Me.PanelFormatos.Name = "PanelFormatos"
        Me.PanelFormatos.Size = New System.Drawing.Size(249, 332)
        Me.PanelFormatos.TabIndex = 2472
        '
        'LabelControl7
        '
        Me.LabelControl7.AccessibleName = "COLORSKIN"
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(0, 148)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(249, 184)
        Me.LabelControl7.TabIndex = 2604
        '
        'slueFormatoPre
        '
        Me.slueFormatoPre.EditValue = ""
        Me.slueFormatoPre.EnterMoveNextControl = True
        Me.slueFormatoPre.Location = New System.Drawing.Point(0, 0)
        Me.slueFormatoPre.Name = "slueFormatoPre"
        Me.slueFormatoPre.Properties.AccessibleName = "TEXTO"
        Me.slueFormatoPre.Properties.AdvancedModeOptions.Label = "Formato Presupuesto:"
        Me.slueFormatoPre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatoPre.Properties.Appearance.Options.UseFont = True
        Me.slueFormatoPre.Properties.AutoHeight = False
        Me.slueFormatoPre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoPre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPre.Properties.NullText = ""
        Me.slueFormatoPre.Properties.PopupView = Me.slueViewFormatoPre
        Me.slueFormatoPre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoPre.Size = New System.Drawing.Size(185, 36)
        Me.slueFormatoPre.TabIndex = 2593
        Me.slueFormatoPre.Tag = "strFormatoPresu"
        Me.slueFormatoPre.ToolTipTitle = "Formato Presupuesto"
        '
        'slueViewFormatoPre
        '
        Me.slueViewFormatoPre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPre.Name = "slueViewFormatoPre"
        Me.slueViewFormatoPre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPre.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoPed
        '
        Me.slueFormatoPed.EditValue = ""
        Me.slueFormatoPed.EnterMoveNextControl = True
        Me.slueFormatoPed.Location = New System.Drawing.Point(0, 37)
        Me.slueFormatoPed.Name = "slueFormatoPed"
        Me.slueFormatoPed.Properties.AccessibleName = "TEXTO"
        Me.slueFormatoPed.Properties.AdvancedModeOptions.Label = "Formato Pedido:"
        Me.slueFormatoPed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatoPed.Properties.Appearance.Options.UseFont = True
        Me.slueFormatoPed.Properties.AutoHeight = False
        Me.slueFormatoPed.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoPed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPed.Properties.NullText = ""
        Me.slueFormatoPed.Properties.PopupView = Me.slueViewFormatoPed
        Me.slueFormatoPed.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoPed.Size = New System.Drawing.Size(185, 36)
        Me.slueFormatoPed.TabIndex = 2595
        Me.slueFormatoPed.Tag = "strFormatoPedi"
        Me.slueFormatoPed.ToolTipTitle = "Formato Pedido"
        '
        'slueViewFormatoPed
        '
        Me.slueViewFormatoPed.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPed.Name = "slueViewFormatoPed"
        Me.slueViewFormatoPed.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPed.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPed.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoFac
        '
        Me.slueFormatoFac.EditValue = ""
        Me.slueFormatoFac.EnterMoveNextControl = True
        Me.slueFormatoFac.Location = New System.Drawing.Point(0, 111)
        Me.slueFormatoFac.Name = "slueFormatoFac"
        Me.slueFormatoFac.Properties.AccessibleName = "TEXTO"
        Me.slueFormatoFac.Properties.AdvancedModeOptions.Label = "Formato Factura:"
        Me.slueFormatoFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatoFac.Properties.Appearance.Options.UseFont = True
        Me.slueFormatoFac.Properties.AutoHeight = False
        Me.slueFormatoFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoFac.Properties.NullText = ""
        Me.slueFormatoFac.Properties.PopupView = Me.slueViewFormatoFac
        Me.slueFormatoFac.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoFac.Size = New System.Drawing.Size(185, 36)
        Me.slueFormatoFac.TabIndex = 2599
        Me.slueFormatoFac.Tag = "strFormatoFactu"
        Me.slueFormatoFac.ToolTipTitle = "Formato Factura"
        '
        'slueViewFormatoFac
        '
        Me.slueViewFormatoFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFac.Name = "slueViewFormatoFac"
        Me.slueViewFormatoFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFac.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoAlb
        '
        Me.slueFormatoAlb.EditValue = ""
        Me.slueFormatoAlb.EnterMoveNextControl = True
        Me.slueFormatoAlb.Location = New System.Drawing.Point(0, 74)
        Me.slueFormatoAlb.Name = "slueFormatoAlb"
        Me.slueFormatoAlb.Properties.AccessibleName = "TEXTO"
        Me.slueFormatoAlb.Properties.AdvancedModeOptions.Label = "Formato Albarán:"
        Me.slueFormatoAlb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormatoAlb.Properties.Appearance.Options.UseFont = True
        Me.slueFormatoAlb.Properties.AutoHeight = False
        Me.slueFormatoAlb.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatoAlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoAlb.Properties.NullText = ""
        Me.slueFormatoAlb.Properties.PopupView = Me.slueViewFormatoAlb
        Me.slueFormatoAlb.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatoAlb.Size = New System.Drawing.Size(185, 36)
        Me.slueFormatoAlb.TabIndex = 2597
        Me.slueFormatoAlb.Tag = "strFormatoAlba"
        Me.slueFormatoAlb.ToolTipTitle = "Formato Albarán"
        '
        'slueViewFormatoAlb
        '
        Me.slueViewFormatoAlb.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoAlb.Name = "slueViewFormatoAlb"
        Me.slueViewFormatoAlb.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoAlb.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoAlb.OptionsView.ShowGroupPanel = False
        '
        'slueSeriePre
        '
        Me.slueSeriePre.EditValue = ""
        Me.slueSeriePre.EnterMoveNextControl = True
        Me.slueSeriePre.Location = New System.Drawing.Point(186, 0)
        Me.slueSeriePre.Name = "slueSeriePre"
        Me.slueSeriePre.Properties.AccessibleName = "TEXTO"
        Me.slueSeriePre.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSeriePre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSeriePre.Properties.Appearance.Options.UseFont = True
        Me.slueSeriePre.Properties.AutoHeight = False
        Me.slueSeriePre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSeriePre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePre.Properties.NullText = ""
        Me.slueSeriePre.Properties.PopupView = Me.slueViewSeriePre
        Me.slueSeriePre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSeriePre.Size = New System.Drawing.Size(63, 36)
        Me.slueSeriePre.TabIndex = 2594
        Me.slueSeriePre.Tag = "strSeriePre"
        Me.slueSeriePre.ToolTipTitle = "Serie por Defecto Presupuesto"
        '
        'slueViewSeriePre
        '
        Me.slueViewSeriePre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePre.Name = "slueViewSeriePre"
        Me.slueViewSeriePre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePre.OptionsView.ShowGroupPanel = False
        '
        'slueSerieFac
        '
        Me.slueSerieFac.EditValue = ""
        Me.slueSerieFac.EnterMoveNextControl = True
        Me.slueSerieFac.Location = New System.Drawing.Point(186, 111)
        Me.slueSerieFac.Name = "slueSerieFac"
        Me.slueSerieFac.Properties.AccessibleName = "TEXTO"
        Me.slueSerieFac.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerieFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieFac.Properties.Appearance.Options.UseFont = True
        Me.slueSerieFac.Properties.AutoHeight = False
        Me.slueSerieFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieFac.Properties.NullText = ""
        Me.slueSerieFac.Properties.PopupView = Me.slueViewSerieFac
        Me.slueSerieFac.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieFac.Size = New System.Drawing.Size(63, 36)
        Me.slueSerieFac.TabIndex = 2600
        Me.slueSerieFac.Tag = "strSerieFac"
        Me.slueSerieFac.ToolTipTitle = "Serie por Defecto Factura"
        '
        'slueViewSerieFac
        '
        Me.slueViewSerieFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieFac.Name = "slueViewSerieFac"
        Me.slueViewSerieFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieFac.OptionsView.ShowGroupPanel = False
        '
        'slueSeriePed
        '
        Me.slueSeriePed.EditValue = ""
        Me.slueSeriePed.EnterMoveNextControl = True
        Me.slueSeriePed.Location = New System.Drawing.Point(186, 37)
        Me.slueSeriePed.Name = "slueSeriePed"
        Me.slueSeriePed.Properties.AccessibleName = "TEXTO"
        Me.slueSeriePed.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSeriePed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSeriePed.Properties.Appearance.Options.UseFont = True
        Me.slueSeriePed.Properties.AutoHeight = False
        Me.slueSeriePed.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSeriePed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePed.Properties.NullText = ""
        Me.slueSeriePed.Properties.PopupView = Me.slueViewSeriePed
        Me.slueSeriePed.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSeriePed.Size = New System.Drawing.Size(63, 36)
        Me.slueSeriePed.TabIndex = 2596
        Me.slueSeriePed.Tag = "strSeriePed"
        Me.slueSeriePed.ToolTipTitle = "Serie por Defecto Pedido"
        '
        'slueViewSeriePed
        '
        Me.slueViewSeriePed.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePed.Name = "slueViewSeriePed"
        Me.slueViewSeriePed.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePed.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePed.OptionsView.ShowGroupPanel = False
        '
        'slueSerieAlb
        '
        Me.slueSerieAlb.EditValue = ""
        Me.slueSerieAlb.EnterMoveNextControl = True
        Me.slueSerieAlb.Location = New System.Drawing.Point(186, 74)
        Me.slueSerieAlb.Name = "slueSerieAlb"
        Me.slueSerieAlb.Properties.AccessibleName = "TEXTO"
        Me.slueSerieAlb.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerieAlb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieAlb.Properties.Appearance.Options.UseFont = True
        Me.slueSerieAlb.Properties.AutoHeight = False
        Me.slueSerieAlb.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieAlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieAlb.Properties.NullText = ""
        Me.slueSerieAlb.Properties.PopupView = Me.slueViewSerieAlb
        Me.slueSerieAlb.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieAlb.Size = New System.Drawing.Size(63, 36)
        Me.slueSerieAlb.TabIndex = 2598
        Me.slueSerieAlb.Tag = "strSerieAlb"
        Me.slueSerieAlb.ToolTipTitle = "Serie por Defecto Albarán"
        '
        'slueViewSerieAlb
        '
        Me.slueViewSerieAlb.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieAlb.Name = "slueViewSerieAlb"
        Me.slueViewSerieAlb.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieAlb.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieAlb.OptionsView.ShowGroupPanel = False
        '
        'HtmlContentControl4
        '
        Me.HtmlContentControl4.Controls.Add(Me.PanelOtrosDatos)
        Me.HtmlContentControl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl4.HtmlTemplate.Styles = resources.GetString("HtmlContentControl4.HtmlTemplate.Styles")
        Me.HtmlContentControl4.HtmlTemplate.Template = resources.GetString("HtmlContentControl4.HtmlTemplate.Template")
        Me.HtmlContentControl4.Location = New System.Drawing.Point(1418, 3)
        Me.HtmlContentControl4.Name = "HtmlContentControl4"
        Me.HtmlContentControl4.Size = New System.Drawing.Size(196, 371)
        Me.HtmlContentControl4.TabIndex = 2634
        Me.HtmlContentControl4.TabStop = False
        '
        'PanelOtrosDatos
        '
        Me.PanelOtrosDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelOtrosDatos.Controls.Add(Me.chkInactivo)
        Me.PanelOtrosDatos.Controls.Add(Me.chkBloqueado)
        Me.PanelOtrosDatos.Controls.Add(Me.chkSoloContado)
        Me.PanelOtrosDatos.Controls.Add(Me.chkSinCoef)
        Me.PanelOtrosDatos.Controls.Add(Me.chkB2B)
        Me.PanelOtrosDatos.Controls.Add(Me.cboMesNcobro)
        Me.PanelOtrosDatos.Controls.Add(Me.txtDiasCobro1)
        Me.PanelOtrosDatos.Controls.Add(Me.txtDiasCobro2)
        Me.PanelOtrosDatos.Controls.Add(Me.cboTipoFacturacion)
        Me.PanelOtrosDatos.Controls.Add(Me.txtRefProve)
        Me.PanelOtrosDatos.Controls.Add(Me.txtTarifa)
        Me.PanelOtrosDatos.Location = New System.Drawing.Point(11, 27)
        Me.PanelOtrosDatos.Name = "PanelOtrosDatos"
        Me.PanelOtrosDatos.Size = New System.Drawing.Size(174, 332)
        Me.PanelOtrosDatos.TabIndex = 2472
        '
        'chkInactivo
        '
        Me.chkInactivo.EnterMoveNextControl = True
        Me.chkInactivo.Location = New System.Drawing.Point(0, 185)
        Me.chkInactivo.Name = "chkInactivo"
        Me.chkInactivo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInactivo.Properties.Appearance.Options.UseFont = True
        Me.chkInactivo.Properties.AutoHeight = False
        Me.chkInactivo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkInactivo.Properties.Caption = "Inactivo"
        Me.chkInactivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkInactivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkInactivo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkInactivo.Size = New System.Drawing.Size(174, 29)
        Me.chkInactivo.TabIndex = 72
        Me.chkInactivo.Tag = "bolInactivo"
        Me.chkInactivo.ToolTipTitle = "Inactivo"
        '
        'chkBloqueado
        '
        Me.chkBloqueado.EnterMoveNextControl = True
        Me.chkBloqueado.Location = New System.Drawing.Point(0, 214)
        Me.chkBloqueado.Name = "chkBloqueado"
        Me.chkBloqueado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBloqueado.Properties.Appearance.Options.UseFont = True
        Me.chkBloqueado.Properties.AutoHeight = False
        Me.chkBloqueado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkBloqueado.Properties.Caption = "Bloqueado"
        Me.chkBloqueado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkBloqueado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkBloqueado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkBloqueado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkBloqueado.Size = New System.Drawing.Size(174, 29)
        Me.chkBloqueado.TabIndex = 73
        Me.chkBloqueado.Tag = "bolBloqueado"
        Me.chkBloqueado.ToolTipTitle = "Bloqueado"
        '
        'chkSoloContado
        '
        Me.chkSoloContado.EnterMoveNextControl = True
        Me.chkSoloContado.Location = New System.Drawing.Point(0, 243)
        Me.chkSoloContado.Name = "chkSoloContado"
        Me.chkSoloContado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSoloContado.Properties.Appearance.Options.UseFont = True
        Me.chkSoloContado.Properties.AutoHeight = False
        Me.chkSoloContado.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkSoloContado.Properties.Caption = "Contado"
        Me.chkSoloContado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSoloContado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSoloContado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSoloContado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSoloContado.Size = New System.Drawing.Size(174, 29)
        Me.chkSoloContado.TabIndex = 74
        Me.chkSoloContado.Tag = "bolSoloContado"
        Me.chkSoloContado.ToolTipTitle = "Contado"
        '
        'chkSinCoef
        '
        Me.chkSinCoef.EnterMoveNextControl = True
        Me.chkSinCoef.Location = New System.Drawing.Point(0, 272)
        Me.chkSinCoef.Name = "chkSinCoef"
        Me.chkSinCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSinCoef.Properties.Appearance.Options.UseFont = True
        Me.chkSinCoef.Properties.AutoHeight = False
        Me.chkSinCoef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkSinCoef.Properties.Caption = "Sin Coeficientes"
        Me.chkSinCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSinCoef.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSinCoef.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSinCoef.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSinCoef.Size = New System.Drawing.Size(174, 29)
        Me.chkSinCoef.TabIndex = 525
        Me.chkSinCoef.Tag = "bolSinCoef"
        Me.chkSinCoef.ToolTipTitle = "No aplicar Coeficientes"
        '
        'chkB2B
        '
        Me.chkB2B.Location = New System.Drawing.Point(0, 301)
        Me.chkB2B.Name = "chkB2B"
        Me.chkB2B.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkB2B.Properties.Appearance.Options.UseFont = True
        Me.chkB2B.Properties.AutoHeight = False
        Me.chkB2B.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkB2B.Properties.Caption = "No Acepta B2B"
        Me.chkB2B.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkB2B.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkB2B.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkB2B.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkB2B.Size = New System.Drawing.Size(174, 31)
        Me.chkB2B.TabIndex = 20
        Me.chkB2B.Tag = "bolB2B"
        Me.chkB2B.ToolTipTitle = "No Acepta B2B"
        '
        'cboMesNcobro
        '
        Me.cboMesNcobro.EditValue = ""
        Me.cboMesNcobro.EnterMoveNextControl = True
        Me.cboMesNcobro.Location = New System.Drawing.Point(0, 0)
        Me.cboMesNcobro.Name = "cboMesNcobro"
        Me.cboMesNcobro.Properties.AdvancedModeOptions.Label = "Mes de NO Pago:"
        Me.cboMesNcobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMesNcobro.Properties.Appearance.Options.UseFont = True
        Me.cboMesNcobro.Properties.AutoHeight = False
        Me.cboMesNcobro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboMesNcobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboMesNcobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboMesNcobro.Size = New System.Drawing.Size(174, 36)
        Me.cboMesNcobro.TabIndex = 66
        Me.cboMesNcobro.Tag = "strMesNcobro"
        Me.cboMesNcobro.ToolTipTitle = "Mes de no Pago"
        '
        'txtDiasCobro1
        '
        Me.txtDiasCobro1.EditValue = ""
        Me.txtDiasCobro1.EnterMoveNextControl = True
        Me.txtDiasCobro1.Location = New System.Drawing.Point(0, 37)
        Me.txtDiasCobro1.Name = "txtDiasCobro1"
        Me.txtDiasCobro1.Properties.AccessibleName = "Entero"
        Me.txtDiasCobro1.Properties.AdvancedModeOptions.Label = "Día de Pago 1:"
        Me.txtDiasCobro1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasCobro1.Properties.Appearance.Options.UseFont = True
        Me.txtDiasCobro1.Properties.AutoHeight = False
        Me.txtDiasCobro1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDiasCobro1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCobro1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDiasCobro1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDiasCobro1.Size = New System.Drawing.Size(87, 36)
        Me.txtDiasCobro1.TabIndex = 67
        Me.txtDiasCobro1.Tag = "numDiasCobro1"
        Me.txtDiasCobro1.ToolTipTitle = "Día 1 de Pago"
        '
        'txtDiasCobro2
        '
        Me.txtDiasCobro2.EditValue = ""
        Me.txtDiasCobro2.EnterMoveNextControl = True
        Me.txtDiasCobro2.Location = New System.Drawing.Point(88, 37)
        Me.txtDiasCobro2.Name = "txtDiasCobro2"
        Me.txtDiasCobro2.Properties.AccessibleName = "Entero"
        Me.txtDiasCobro2.Properties.AdvancedModeOptions.Label = "Día de Pago 2:"
        Me.txtDiasCobro2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiasCobro2.Properties.Appearance.Options.UseFont = True
        Me.txtDiasCobro2.Properties.AutoHeight = False
        Me.txtDiasCobro2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDiasCobro2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCobro2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDiasCobro2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDiasCobro2.Size = New System.Drawing.Size(86, 36)
        Me.txtDiasCobro2.TabIndex = 68
        Me.txtDiasCobro2.Tag = "numDiasCobro2"
        Me.txtDiasCobro2.ToolTipTitle = "Día 2 de Pago"
        '
        'cboTipoFacturacion
        '
        Me.cboTipoFacturacion.EditValue = ""
        Me.cboTipoFacturacion.EnterMoveNextControl = True
        Me.cboTipoFacturacion.Location = New System.Drawing.Point(0, 74)
        Me.cboTipoFacturacion.Name = "cboTipoFacturacion"
        Me.cboTipoFacturacion.Properties.AdvancedModeOptions.Label = "Tipo de Facturación:"
        Me.cboTipoFacturacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTipoFacturacion.Properties.Appearance.Options.UseFont = True
        Me.cboTipoFacturacion.Properties.AutoHeight = False
        Me.cboTipoFacturacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboTipoFacturacion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoFacturacion.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboTipoFacturacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboTipoFacturacion.Size = New System.Drawing.Size(174, 36)
        Me.cboTipoFacturacion.TabIndex = 69
        Me.cboTipoFacturacion.Tag = "strTipoFacturacion"
        Me.cboTipoFacturacion.ToolTipTitle = "Tipo de Facturación"
        '
        'txtRefProve
        '
        Me.txtRefProve.EditValue = ""
        Me.txtRefProve.EnterMoveNextControl = True
        Me.txtRefProve.Location = New System.Drawing.Point(0, 111)
        Me.txtRefProve.Name = "txtRefProve"
        Me.txtRefProve.Properties.AdvancedModeOptions.Label = "Código Proveedor:"
        Me.txtRefProve.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefProve.Properties.Appearance.Options.UseFont = True
        Me.txtRefProve.Properties.AutoHeight = False
        Me.txtRefProve.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRefProve.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRefProve.Size = New System.Drawing.Size(174, 36)
        Me.txtRefProve.TabIndex = 71
        Me.txtRefProve.Tag = "strRefProve"
        Me.txtRefProve.ToolTipTitle = "Código de Proveedor"
        '
        'txtTarifa
        '
        Me.txtTarifa.EditValue = ""
        Me.txtTarifa.Location = New System.Drawing.Point(0, 148)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Properties.AccessibleName = "Entero"
        Me.txtTarifa.Properties.AdvancedModeOptions.Label = "Utiliza la Tarifa:"
        Me.txtTarifa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTarifa.Properties.Appearance.Options.UseFont = True
        Me.txtTarifa.Properties.AutoHeight = False
        Me.txtTarifa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTarifa.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTarifa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTarifa.Size = New System.Drawing.Size(174, 36)
        Me.txtTarifa.TabIndex = 79
        Me.txtTarifa.Tag = "numTarifa"
        Me.txtTarifa.ToolTipTitle = "Tarifa de Ventas"
        '
        'HtmlContentControl3
        '
        Me.HtmlContentControl3.Controls.Add(Me.PanelDescuentos)
        Me.HtmlContentControl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl3.HtmlTemplate.Styles = resources.GetString("HtmlContentControl3.HtmlTemplate.Styles")
        Me.HtmlContentControl3.HtmlTemplate.Template = resources.GetString("HtmlContentControl3.HtmlTemplate.Template")
        Me.HtmlContentControl3.Location = New System.Drawing.Point(1162, 3)
        Me.HtmlContentControl3.Name = "HtmlContentControl3"
        Me.HtmlContentControl3.Size = New System.Drawing.Size(250, 371)
        Me.HtmlContentControl3.TabIndex = 2633
        Me.HtmlContentControl3.TabStop = False
        '
        'PanelDescuentos
        '
        Me.PanelDescuentos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDescuentos.Controls.Add(Me.btnCondiEspDto)
        Me.PanelDescuentos.Controls.Add(Me.LabelControl6)
        Me.PanelDescuentos.Controls.Add(Me.txtGastosGen2)
        Me.PanelDescuentos.Controls.Add(Me.txtDtoComercial)
        Me.PanelDescuentos.Controls.Add(Me.txtGastosGen1)
        Me.PanelDescuentos.Controls.Add(Me.LabelControl25)
        Me.PanelDescuentos.Controls.Add(Me.chkDtoFamilia)
        Me.PanelDescuentos.Controls.Add(Me.chkGastosGen)
        Me.PanelDescuentos.Controls.Add(Me.chkDtoSubFamilia)
        Me.PanelDescuentos.Controls.Add(Me.txtDtoPP)
    End Sub

End Class
