Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        '
        'slueTransportista
        '
        Me.slueTransportista.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportista.Properties.NullText = ""
        Me.slueTransportista.Properties.PopupView = Me.slueViewTransportista
        Me.slueTransportista.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTransportista.Size = New System.Drawing.Size(322, 36)
        Me.slueTransportista.TabIndex = 2594
        Me.slueTransportista.Tag = "numCdTransportista"
        Me.slueTransportista.ToolTipTitle = "Código Transportista"
        '
        'slueViewTransportista
        '
        Me.slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportista.Name = "slueViewTransportista"
        Me.slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportista.OptionsView.ShowGroupPanel = False
        '
        'slueRepresentante
        '
        Me.slueRepresentante.EditValue = ""
        Me.slueRepresentante.EnterMoveNextControl = True
        Me.slueRepresentante.Location = New System.Drawing.Point(0, 74)
        Me.slueRepresentante.Name = "slueRepresentante"
        Me.slueRepresentante.Properties.AdvancedModeOptions.Label = "Comercial:"
        Me.slueRepresentante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueRepresentante.Properties.Appearance.Options.UseFont = True
        Me.slueRepresentante.Properties.AutoHeight = False
        Me.slueRepresentante.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRepresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentante.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentante.Properties.NullText = ""
        Me.slueRepresentante.Properties.PopupView = Me.slueViewRepresentante
        Me.slueRepresentante.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRepresentante.Size = New System.Drawing.Size(322, 36)
        Me.slueRepresentante.TabIndex = 2595
        Me.slueRepresentante.Tag = "numCdRepresentante"
        Me.slueRepresentante.ToolTipTitle = "Código del Comercial"
        '
        'slueViewRepresentante
        '
        Me.slueViewRepresentante.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentante.Name = "slueViewRepresentante"
        Me.slueViewRepresentante.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentante.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentante.OptionsView.ShowGroupPanel = False
        '
        'txtWeb
        '
        Me.txtWeb.EditValue = ""
        Me.txtWeb.EnterMoveNextControl = True
        Me.txtWeb.Location = New System.Drawing.Point(0, 111)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Properties.AdvancedModeOptions.Label = "Página WEB:"
        Me.txtWeb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Properties.Appearance.Options.UseFont = True
        Me.txtWeb.Properties.AutoHeight = False
        Me.txtWeb.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtWeb.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtWeb.Size = New System.Drawing.Size(322, 36)
        Me.txtWeb.TabIndex = 2590
        Me.txtWeb.Tag = "strWEB"
        Me.txtWeb.ToolTipTitle = "Página WEB"
        '
        'HtmlContentControl2
        '
        Me.HtmlContentControl2.Controls.Add(Me.PanelFormatos)
        Me.HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        Me.HtmlContentControl2.HtmlTemplate.Template = resources.GetString("HtmlContentControl2.HtmlTemplate.Template")
        Me.HtmlContentControl2.Location = New System.Drawing.Point(886, 3)
        Me.HtmlContentControl2.Name = "HtmlContentControl2"
        Me.HtmlContentControl2.Size = New System.Drawing.Size(271, 371)
        Me.HtmlContentControl2.TabIndex = 2639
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
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(0, 148)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(249, 184)
        Me.LabelControl7.TabIndex = 2601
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
        'HtmlContentControl3
        '
        Me.HtmlContentControl3.Controls.Add(Me.PanelDescuentos)
        Me.HtmlContentControl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl3.HtmlTemplate.Styles = resources.GetString("HtmlContentControl3.HtmlTemplate.Styles")
        Me.HtmlContentControl3.HtmlTemplate.Template = resources.GetString("HtmlContentControl3.HtmlTemplate.Template")
        Me.HtmlContentControl3.Location = New System.Drawing.Point(1163, 3)
        Me.HtmlContentControl3.Name = "HtmlContentControl3"
        Me.HtmlContentControl3.Size = New System.Drawing.Size(250, 371)
        Me.HtmlContentControl3.TabIndex = 2640
        Me.HtmlContentControl3.TabStop = False
        '
        'PanelDescuentos
        '
        Me.PanelDescuentos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDescuentos.Controls.Add(Me.btnCondiEspDto)
        Me.PanelDescuentos.Controls.Add(Me.LabelControl6)
        Me.PanelDescuentos.Controls.Add(Me.txtDtoComercial)
        Me.PanelDescuentos.Controls.Add(Me.LabelControl25)
        Me.PanelDescuentos.Controls.Add(Me.chkDtoFamilia)
        Me.PanelDescuentos.Controls.Add(Me.chkDtoSubFamilia)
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
        Me.btnCondiEspDto.Location = New System.Drawing.Point(166, 51)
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
        Me.LabelControl6.Location = New System.Drawing.Point(8, 104)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(180, 15)
        Me.LabelControl6.TabIndex = 2627
        Me.LabelControl6.Text = "Utilizar Condiciones Especiales de:"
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
        'LabelControl25
        '
        Me.LabelControl25.AccessibleName = "COLORSKIN"
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(8, 51)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(119, 15)
        Me.LabelControl25.TabIndex = 2626
        Me.LabelControl25.Text = "Utilizar Descuento por:"
        '
        'chkDtoFamilia
        '
        Me.chkDtoFamilia.EnterMoveNextControl = True
        Me.chkDtoFamilia.Location = New System.Drawing.Point(8, 72)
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
        'chkDtoSubFamilia
        '
        Me.chkDtoSubFamilia.EnterMoveNextControl = True
        Me.chkDtoSubFamilia.Location = New System.Drawing.Point(73, 72)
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
        'chkCondiEspPre
        '
        Me.chkCondiEspPre.Location = New System.Drawing.Point(8, 126)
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
        Me.chkConEspDes.Location = New System.Drawing.Point(73, 126)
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
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(0, 37)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(228, 295)
        Me.LabelControl11.TabIndex = 2629
        '
        'HtmlContentControl8
        '
        Me.HtmlContentControl8.Controls.Add(Me.PanelNotas)
        Me.HtmlContentControl8.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl8.HtmlTemplate.Styles = resources.GetString("HtmlContentControl8.HtmlTemplate.Styles")
        Me.HtmlContentControl8.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<input name="""
        Me.HtmlContentControl8.HtmlTemplate.Template += "PanelNotas"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl8.Location = New System.Drawing.Point(3, 380)
        Me.HtmlContentControl8.Name = "HtmlContentControl8"
        Me.HtmlContentControl8.Size = New System.Drawing.Size(1884, 243)
        Me.HtmlContentControl8.TabIndex = 2636
        '
        'PanelNotas
        '
        Me.PanelNotas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelNotas.Controls.Add(Me.memNotas)
        Me.PanelNotas.Controls.Add(Me.PanelControl1)
        Me.PanelNotas.Controls.Add(Me.CtlGraficoRef1)
        Me.PanelNotas.Controls.Add(Me.SimpleButton1)
        Me.PanelNotas.Controls.Add(Me.memUltvisita)
        Me.PanelNotas.Location = New System.Drawing.Point(11, 11)
        Me.PanelNotas.Name = "PanelNotas"
        Me.PanelNotas.Size = New System.Drawing.Size(1862, 220)
        Me.PanelNotas.TabIndex = 2472
        '
        'memNotas
        '
        Me.memNotas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.memNotas.Location = New System.Drawing.Point(483, 0)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Notas Automáticas en los Documentos:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(498, 220)
        Me.memNotas.TabIndex = 1379
        Me.memNotas.Tag = "strNotas"
        Me.memNotas.ToolTipTitle = "Observaciones"
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.HtmlContentControl9)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelControl1.Location = New System.Drawing.Point(981, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(501, 220)
        Me.PanelControl1.TabIndex = 1658
        '
        'HtmlContentControl9
        '
        Me.HtmlContentControl9.Controls.Add(Me.PanelMarcas)
        Me.HtmlContentControl9.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl9.HtmlTemplate.Styles = resources.GetString("HtmlContentControl9.HtmlTemplate.Styles")
        Me.HtmlContentControl9.HtmlTemplate.Template = resources.GetString("HtmlContentControl9.HtmlTemplate.Template")
        Me.HtmlContentControl9.Location = New System.Drawing.Point(2, 2)
        Me.HtmlContentControl9.Name = "HtmlContentControl9"
        Me.HtmlContentControl9.Size = New System.Drawing.Size(497, 216)
        Me.HtmlContentControl9.TabIndex = 2641
        Me.HtmlContentControl9.TabStop = False
        '
        'PanelMarcas
        '
        Me.PanelMarcas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelMarcas.Controls.Add(Me.cmdAceptarMarca)
        Me.PanelMarcas.Controls.Add(Me.grdMarcas)
        Me.PanelMarcas.Controls.Add(Me.cmdMarcas)
        Me.PanelMarcas.Controls.Add(Me.txtMarca)
        Me.PanelMarcas.Controls.Add(Me.txtSector)
        Me.PanelMarcas.Location = New System.Drawing.Point(11, 26)
        Me.PanelMarcas.Name = "PanelMarcas"
        Me.PanelMarcas.Size = New System.Drawing.Size(475, 179)
        Me.PanelMarcas.TabIndex = 1720
        '
        'cmdAceptarMarca
        '
        Me.cmdAceptarMarca.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmdAceptarMarca.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarMarca.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarMarca.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarMarca.Location = New System.Drawing.Point(436, 0)
        Me.cmdAceptarMarca.Name = "cmdAceptarMarca"
        Me.cmdAceptarMarca.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarMarca.Size = New System.Drawing.Size(39, 36)
        Me.cmdAceptarMarca.TabIndex = 1887
        '
        'grdMarcas
        '
        Me.grdMarcas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grdMarcas.Location = New System.Drawing.Point(0, 37)
        Me.grdMarcas.MainView = Me.grdMarcasView
        Me.grdMarcas.Name = "grdMarcas"
        Me.grdMarcas.Size = New System.Drawing.Size(475, 142)
        Me.grdMarcas.TabIndex = 1720
        Me.grdMarcas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdMarcasView})
        '
        'grdMarcasView
        '
        Me.grdMarcasView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdMarcasBand})
        Me.grdMarcasView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdMarcasView.GridControl = Me.grdMarcas
        Me.grdMarcasView.Name = "grdMarcasView"
        Me.grdMarcasView.OptionsFilter.ColumnFilterPopupMode = DevExpress.XtraGrid.Columns.ColumnFilterPopupMode.Excel
        Me.grdMarcasView.OptionsFind.FindDelay = 100
        Me.grdMarcasView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdMarcasView.OptionsView.ShowGroupPanel = False
        '
        'grdMarcasBand
        '
        Me.grdMarcasBand.Name = "grdMarcasBand"
        Me.grdMarcasBand.VisibleIndex = 0
        '
        'cmdMarcas
        '
        Me.cmdMarcas.Appearance.Options.UseFont = True
        Me.cmdMarcas.Appearance.Options.UseTextOptions = True
        Me.cmdMarcas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdMarcas.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdMarcas.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdMarcas.ImageOptions.SvgImage = CType(resources.GetObject("cmdMarcas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMarcas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMarcas.Location = New System.Drawing.Point(0, 0)
        Me.cmdMarcas.Name = "cmdMarcas"
        Me.cmdMarcas.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdMarcas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdMarcas.Size = New System.Drawing.Size(63, 36)
        Me.cmdMarcas.TabIndex = 1725
        Me.cmdMarcas.Text = "Marcas"
        '
        'txtMarca
        '
        Me.txtMarca.EditValue = ""
        Me.txtMarca.EnterMoveNextControl = True
        Me.txtMarca.Location = New System.Drawing.Point(64, 0)
        Me.txtMarca.Name = "txtMarca"
        Me.txtMarca.Properties.AdvancedModeOptions.Label = "Marca:"
        Me.txtMarca.Properties.AutoHeight = False
        Me.txtMarca.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMarca.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtMarca.Size = New System.Drawing.Size(156, 36)
        Me.txtMarca.TabIndex = 372

    End Sub

End Class
