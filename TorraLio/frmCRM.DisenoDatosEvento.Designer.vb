Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.slueEtapa.Properties.PopupView = Me.slueEtapaView
        Me.slueEtapa.Properties.ShowClearButton = False
        Me.slueEtapa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEtapa.Size = New System.Drawing.Size(359, 42)
        Me.slueEtapa.TabIndex = 0
        Me.slueEtapaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaView.Name = "slueEtapaView"
        Me.slueEtapaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaView.OptionsView.ShowGroupPanel = False
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(0, 159)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtFechaInicio.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.AutoHeight = False
        Me.dtFechaInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "")
        Me.dtFechaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicio.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaInicio.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaInicio.TabIndex = 1
        Me.dtFechaInicio.Tag = ""
        Me.txtNombreEvento.EditValue = ""
        Me.txtNombreEvento.Location = New System.Drawing.Point(0, 116)
        Me.txtNombreEvento.Name = "txtNombreEvento"
        Me.txtNombreEvento.Properties.AdvancedModeOptions.Label = "Nombre del Evento:"
        Me.txtNombreEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombreEvento.Properties.Appearance.Options.UseFont = True
        Me.txtNombreEvento.Properties.AutoHeight = False
        Me.txtNombreEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreEvento.Size = New System.Drawing.Size(359, 42)
        Me.txtNombreEvento.TabIndex = 5
        Me.cmdGuardar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGuardar.Appearance.Options.UseFont = True
        Me.cmdGuardar.Appearance.Options.UseTextOptions = True
        Me.cmdGuardar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdGuardar.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardar.Location = New System.Drawing.Point(275, 159)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGuardar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGuardar.Size = New System.Drawing.Size(84, 36)
        Me.cmdGuardar.TabIndex = 2458
        Me.cmdGuardar.Text = "Guardar"
        Me.lblColorTipoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblColorTipoEvento.Appearance.Options.UseFont = True
        Me.lblColorTipoEvento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblColorTipoEvento.Location = New System.Drawing.Point(0, 64)
        Me.lblColorTipoEvento.Name = "lblColorTipoEvento"
        Me.lblColorTipoEvento.Size = New System.Drawing.Size(359, 5)
        Me.lblColorTipoEvento.TabIndex = 2479
        Me.lblColorEtapa.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblColorEtapa.Appearance.Options.UseFont = True
        Me.lblColorEtapa.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblColorEtapa.Location = New System.Drawing.Point(0, 111)
        Me.lblColorEtapa.Name = "lblColorEtapa"
        Me.lblColorEtapa.Size = New System.Drawing.Size(359, 5)
        Me.lblColorEtapa.TabIndex = 2455
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(83, 159)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFechaFin.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaFin.Properties.Appearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.EditFormat.FormatString = ""
        Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaFin.Properties.MaskSettings.Set("mask", "")
        Me.dtFechaFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.UseReadOnlyAppearance = False
        Me.dtFechaFin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaFin.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaFin.TabIndex = 2
        Me.dtFechaFin.Tag = ""
        Me.HtmlContentControl6.Controls.Add(Me.PanelConverssa)
        Me.HtmlContentControl6.Controls.Add(Me.GridConversaciones)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.[Default]
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & vbCrLf & vbTab & "<div class=""card"">" & vbCrLf & vbTab & vbTab & "<div class=""content"">" & vbCrLf & vbTab & vbTab & vbTab & "<div class=""caption""><b>CONVERSACIONES:</b></div>" & vbTab & vbTab & vbTab & vbCrLf & vbCrLf & vbTab & vbTab & "</div>" & vbCrLf & vbTab & "</div>" & vbCrLf & "</div> "
        Me.HtmlContentControl6.Location = New System.Drawing.Point(1190, 3)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(685, 704)
        Me.HtmlContentControl6.TabIndex = 2498
        Me.PanelConverssa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelConverssa.Controls.Add(Me.txtConversacion)
        Me.PanelConverssa.Controls.Add(Me.cmdConversacion)
        Me.PanelConverssa.Location = New System.Drawing.Point(12, 634)
        Me.PanelConverssa.Name = "PanelConverssa"
        Me.PanelConverssa.Size = New System.Drawing.Size(664, 59)
        Me.PanelConverssa.TabIndex = 1437
        Me.txtConversacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtConversacion.EnterMoveNextControl = True
        Me.txtConversacion.Location = New System.Drawing.Point(0, 0)
        Me.txtConversacion.Name = "txtConversacion"
        Me.txtConversacion.Properties.AdvancedModeOptions.Label = "Conversación:"
        Me.txtConversacion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConversacion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtConversacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtConversacion.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtConversacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtConversacion.Size = New System.Drawing.Size(639, 59)
        Me.txtConversacion.TabIndex = 1433
        Me.txtConversacion.Tag = "strNotas"
        Me.txtConversacion.ToolTipTitle = "Observaciones"
        Me.cmdConversacion.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdConversacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdConversacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdConversacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdConversacion.Location = New System.Drawing.Point(639, 0)
        Me.cmdConversacion.Name = "cmdConversacion"
        Me.cmdConversacion.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdConversacion.Size = New System.Drawing.Size(25, 59)
        Me.cmdConversacion.TabIndex = 1436
        Me.GridConversaciones.AllowDrop = True
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.[Next].Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridConversaciones.EmbeddedNavigator.TextStringFormat = ""
        Me.GridConversaciones.Location = New System.Drawing.Point(12, 31)
        Me.GridConversaciones.MainView = Me.GridConversacionesView
        Me.GridConversaciones.Name = "GridConversaciones"
        Me.GridConversaciones.Size = New System.Drawing.Size(664, 599)
        Me.GridConversaciones.TabIndex = 914
        Me.GridConversaciones.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridConversacionesView})
        Me.GridConversacionesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridConversacionesBand})
        Me.GridConversacionesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridConversacionesView.GridControl = Me.GridConversaciones
        Me.GridConversacionesView.Name = "GridConversacionesView"
        Me.GridConversacionesView.OptionsBehavior.Editable = False
        Me.GridConversacionesView.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.GridConversacionesView.OptionsView.ShowGroupPanel = False
        Me.GridConversacionesBand.Name = "GridConversacionesBand"
        Me.GridConversacionesBand.VisibleIndex = 0
        Me.GridConversacionesBand.Width = 75
        Me.HtmlContentControl5.Controls.Add(Me.PanelOtrosDatos)
        Me.HtmlContentControl5.Cursor = System.Windows.Forms.Cursors.[Default]
        Me.HtmlContentControl5.HtmlTemplate.Styles = resources.GetString("HtmlContentControl5.HtmlTemplate.Styles")
        Me.HtmlContentControl5.HtmlTemplate.Template = resources.GetString("HtmlContentControl5.HtmlTemplate.Template")
        Me.HtmlContentControl5.Location = New System.Drawing.Point(803, 3)
        Me.HtmlContentControl5.Name = "HtmlContentControl5"
        Me.HtmlContentControl5.Size = New System.Drawing.Size(381, 704)
        Me.HtmlContentControl5.TabIndex = 2497
        Me.PanelOtrosDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelOtrosDatos.Controls.Add(Me.PanelNotasProd)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelBackOffice)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelOrigen)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelDomi)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelCodSer)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelPax)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelCeremonia)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelDJProv)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelDJPrin)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelWP)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelNoche)
        Me.PanelOtrosDatos.Controls.Add(Me.PanelDia)
        Me.PanelOtrosDatos.Location = New System.Drawing.Point(11, 31)
        Me.PanelOtrosDatos.Name = "PanelOtrosDatos"
        Me.PanelOtrosDatos.Size = New System.Drawing.Size(359, 662)
        Me.PanelOtrosDatos.TabIndex = 2472
        Me.PanelNotasProd.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelNotasProd.Controls.Add(Me.memNotasProduccion)
        Me.PanelNotasProd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelNotasProd.Location = New System.Drawing.Point(0, 445)
        Me.PanelNotasProd.Name = "PanelNotasProd"
        Me.PanelNotasProd.Size = New System.Drawing.Size(359, 217)
        Me.PanelNotasProd.TabIndex = 2506
        Me.PanelNotasProd.Visible = False
        Me.memNotasProduccion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.memNotasProduccion.EditValue = ""
        Me.memNotasProduccion.Location = New System.Drawing.Point(0, 0)
        Me.memNotasProduccion.Name = "memNotasProduccion"
        Me.memNotasProduccion.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasProduccion.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasProduccion.Properties.AdvancedModeOptions.Label = "Notas de Producción:"
        Me.memNotasProduccion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.memNotasProduccion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.memNotasProduccion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memNotasProduccion.Properties.Appearance.Options.UseFont = True
        Me.memNotasProduccion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memNotasProduccion.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.memNotasProduccion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasProduccion.Size = New System.Drawing.Size(359, 217)
        Me.memNotasProduccion.TabIndex = 2450
        Me.memNotasProduccion.Tag = "memNotas"
        Me.memNotasProduccion.ToolTipTitle = "Notas del Documento"
        Me.PanelBackOffice.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBackOffice.Controls.Add(Me.slueBackOffice)
        Me.PanelBackOffice.Controls.Add(Me.LabelControl20)
        Me.PanelBackOffice.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBackOffice.Location = New System.Drawing.Point(0, 401)
        Me.PanelBackOffice.Name = "PanelBackOffice"
        Me.PanelBackOffice.Size = New System.Drawing.Size(359, 44)
        Me.PanelBackOffice.TabIndex = 2514
        Me.PanelBackOffice.Visible = False
        Me.slueBackOffice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.slueBackOffice.EditValue = " "
        Me.slueBackOffice.Location = New System.Drawing.Point(0, 0)
        Me.slueBackOffice.Name = "slueBackOffice"
        Me.slueBackOffice.Properties.AdvancedModeOptions.Label = "Back Office:"
        Me.slueBackOffice.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueBackOffice.Properties.Appearance.Options.UseFont = True
        Me.slueBackOffice.Properties.AutoHeight = False
        Me.slueBackOffice.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueBackOffice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBackOffice.Properties.NullText = ""
        Me.slueBackOffice.Properties.PopupView = Me.slueBackOfficeView
        Me.slueBackOffice.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBackOffice.Size = New System.Drawing.Size(359, 43)
        Me.slueBackOffice.TabIndex = 1717
        Me.slueBackOfficeView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBackOfficeView.Name = "slueBackOfficeView"
        Me.slueBackOfficeView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBackOfficeView.OptionsView.ShowGroupPanel = False
        Me.LabelControl20.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl20.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl20.TabIndex = 2554
        Me.PanelOrigen.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelOrigen.Controls.Add(Me.slueOrigen)
        Me.PanelOrigen.Controls.Add(Me.LabelControl18)
        Me.PanelOrigen.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelOrigen.Location = New System.Drawing.Point(0, 357)
        Me.PanelOrigen.Name = "PanelOrigen"
        Me.PanelOrigen.Size = New System.Drawing.Size(359, 44)
        Me.PanelOrigen.TabIndex = 2513
        Me.PanelOrigen.Visible = False
        Me.slueOrigen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.slueOrigen.EditValue = " "
        Me.slueOrigen.Location = New System.Drawing.Point(0, 0)
        Me.slueOrigen.Name = "slueOrigen"
        Me.slueOrigen.Properties.AdvancedModeOptions.Label = "Origen:"
        Me.slueOrigen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueOrigen.Properties.Appearance.Options.UseFont = True
        Me.slueOrigen.Properties.AutoHeight = False
        Me.slueOrigen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueOrigen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueOrigen.Properties.NullText = ""
        Me.slueOrigen.Properties.PopupView = Me.slueOrigenView
        Me.slueOrigen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueOrigen.Size = New System.Drawing.Size(359, 43)
        Me.slueOrigen.TabIndex = 1717
        Me.slueOrigenView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueOrigenView.Name = "slueOrigenView"
        Me.slueOrigenView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueOrigenView.OptionsView.ShowGroupPanel = False
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl18.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl18.TabIndex = 2554
        Me.PanelDomi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDomi.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelDomi.Controls.Add(Me.slueDomiEnvio)
        Me.PanelDomi.Controls.Add(Me.LabelControl10)
        Me.PanelDomi.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDomi.Location = New System.Drawing.Point(0, 313)
        Me.PanelDomi.Name = "PanelDomi"
        Me.PanelDomi.Size = New System.Drawing.Size(359, 44)
        Me.PanelDomi.TabIndex = 2512
        Me.PanelDomi.Visible = False
        Me.txtInfoDomicilio.EditValue = ""
        Me.txtInfoDomicilio.EnterMoveNextControl = True
        Me.txtInfoDomicilio.Location = New System.Drawing.Point(0, 0)
        Me.txtInfoDomicilio.Name = "txtInfoDomicilio"
        Me.txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoDomicilio.Properties.AccessibleName = ""
        Me.txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio:"
        Me.txtInfoDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtInfoDomicilio.Properties.AutoHeight = False
        Me.txtInfoDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(325, 43)
        Me.txtInfoDomicilio.TabIndex = 6
        Me.txtInfoDomicilio.Tag = ""
        Me.slueDomiEnvio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(0, 0)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.AdvancedModeOptions.Label = "Domicilio de Envío:"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Up, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueDomiEnvio.Size = New System.Drawing.Size(359, 43)
        Me.slueDomiEnvio.TabIndex = 1709
        Me.slueDomiEnvio.Tag = ""
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl10.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl10.TabIndex = 2555
        Me.PanelCodSer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCodSer.Controls.Add(Me.txtCodServicio)
        Me.PanelCodSer.Controls.Add(Me.LabelControl8)
        Me.PanelCodSer.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCodSer.Location = New System.Drawing.Point(0, 269)
        Me.PanelCodSer.Name = "PanelCodSer"
        Me.PanelCodSer.Size = New System.Drawing.Size(359, 44)
        Me.PanelCodSer.TabIndex = 2511
        Me.PanelCodSer.Visible = False
        Me.txtCodServicio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtCodServicio.EditValue = ""
        Me.txtCodServicio.Location = New System.Drawing.Point(0, 0)
        Me.txtCodServicio.Name = "txtCodServicio"
        Me.txtCodServicio.Properties.AdvancedModeOptions.Label = "Código de Servicio:"
        Me.txtCodServicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodServicio.Properties.Appearance.Options.UseFont = True
        Me.txtCodServicio.Properties.AutoHeight = False
        Me.txtCodServicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodServicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodServicio.Size = New System.Drawing.Size(359, 43)
        Me.txtCodServicio.TabIndex = 1799
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl8.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl8.TabIndex = 2555
        Me.PanelPax.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelPax.Controls.Add(Me.txtPax)
        Me.PanelPax.Controls.Add(Me.LabelControl6)
        Me.PanelPax.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPax.Location = New System.Drawing.Point(0, 225)
        Me.PanelPax.Name = "PanelPax"
        Me.PanelPax.Size = New System.Drawing.Size(359, 44)
        Me.PanelPax.TabIndex = 2509
        Me.PanelPax.Visible = False
        Me.txtPax.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPax.EditValue = ""
        Me.txtPax.EnterMoveNextControl = True
        Me.txtPax.Location = New System.Drawing.Point(0, 0)
        Me.txtPax.Name = "txtPax"
        Me.txtPax.Properties.AccessibleName = "Entero"
        Me.txtPax.Properties.AdvancedModeOptions.Label = "Pax:"
        Me.txtPax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPax.Properties.Appearance.Options.UseFont = True
        Me.txtPax.Properties.AutoHeight = False
        Me.txtPax.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPax.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPax.Properties.MaskSettings.Set("mask", "d")
        Me.txtPax.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPax.Size = New System.Drawing.Size(359, 43)
        Me.txtPax.TabIndex = 17
        Me.txtPax.Tag = ""
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl6.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl6.TabIndex = 2555
        Me.PanelCeremonia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCeremonia.Controls.Add(Me.chkCeremonia)
        Me.PanelCeremonia.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCeremonia.Location = New System.Drawing.Point(0, 194)
        Me.PanelCeremonia.Name = "PanelCeremonia"
        Me.PanelCeremonia.Size = New System.Drawing.Size(359, 31)
        Me.PanelCeremonia.TabIndex = 2510
        Me.PanelCeremonia.Visible = False
        Me.chkCeremonia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCeremonia.EnterMoveNextControl = True
        Me.chkCeremonia.Location = New System.Drawing.Point(0, 0)
        Me.chkCeremonia.Name = "chkCeremonia"
        Me.chkCeremonia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkCeremonia.Properties.Appearance.Options.UseFont = True
        Me.chkCeremonia.Properties.AutoHeight = False
        Me.chkCeremonia.Properties.Caption = "Ceremonia"
        Me.chkCeremonia.Size = New System.Drawing.Size(359, 31)
        Me.chkCeremonia.TabIndex = 18
        Me.chkCeremonia.Tag = ""
        Me.PanelDJProv.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDJProv.Controls.Add(Me.txtDJProvi)
        Me.PanelDJProv.Controls.Add(Me.LabelControl5)
        Me.PanelDJProv.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDJProv.Location = New System.Drawing.Point(0, 150)
        Me.PanelDJProv.Name = "PanelDJProv"
        Me.PanelDJProv.Size = New System.Drawing.Size(359, 44)
        Me.PanelDJProv.TabIndex = 2508
        Me.PanelDJProv.Visible = False
        Me.txtDJProvi.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDJProvi.EditValue = ""
        Me.txtDJProvi.EnterMoveNextControl = True
        Me.txtDJProvi.Location = New System.Drawing.Point(0, 0)
        Me.txtDJProvi.Name = "txtDJProvi"
        Me.txtDJProvi.Properties.AdvancedModeOptions.Label = "DJ Provisional:"
        Me.txtDJProvi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDJProvi.Properties.Appearance.Options.UseFont = True
        Me.txtDJProvi.Properties.AutoHeight = False
        Me.txtDJProvi.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDJProvi.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDJProvi.Size = New System.Drawing.Size(359, 43)
        Me.txtDJProvi.TabIndex = 16
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl5.TabIndex = 2555
        Me.PanelDJPrin.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDJPrin.Controls.Add(Me.txtDisckJokey)
        Me.PanelDJPrin.Controls.Add(Me.LabelControl4)
        Me.PanelDJPrin.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDJPrin.Location = New System.Drawing.Point(0, 106)
        Me.PanelDJPrin.Name = "PanelDJPrin"
        Me.PanelDJPrin.Size = New System.Drawing.Size(359, 44)
        Me.PanelDJPrin.TabIndex = 2507
        Me.PanelDJPrin.Visible = False
        Me.txtDisckJokey.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtDisckJokey.EditValue = ""
        Me.txtDisckJokey.EnterMoveNextControl = True
        Me.txtDisckJokey.Location = New System.Drawing.Point(0, 0)
        Me.txtDisckJokey.Name = "txtDisckJokey"
        Me.txtDisckJokey.Properties.AdvancedModeOptions.Label = "DJ Principal:"
        Me.txtDisckJokey.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDisckJokey.Properties.Appearance.Options.UseFont = True
        Me.txtDisckJokey.Properties.AutoHeight = False
        Me.txtDisckJokey.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDisckJokey.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDisckJokey.Size = New System.Drawing.Size(359, 43)
        Me.txtDisckJokey.TabIndex = 15
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl4.TabIndex = 2555
        Me.PanelWP.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelWP.Controls.Add(Me.slueWP)
        Me.PanelWP.Controls.Add(Me.LabelControl54)
        Me.PanelWP.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelWP.Location = New System.Drawing.Point(0, 62)
        Me.PanelWP.Name = "PanelWP"
        Me.PanelWP.Size = New System.Drawing.Size(359, 44)
        Me.PanelWP.TabIndex = 2505
        Me.PanelWP.Visible = False
        Me.slueWP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.slueWP.EditValue = " "
        Me.slueWP.Location = New System.Drawing.Point(0, 0)
        Me.slueWP.Name = "slueWP"
        Me.slueWP.Properties.AdvancedModeOptions.Label = "Wedding Planner:"
        Me.slueWP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueWP.Properties.Appearance.Options.UseFont = True
        Me.slueWP.Properties.AutoHeight = False
        Me.slueWP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueWP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueWP.Properties.NullText = ""
        Me.slueWP.Properties.PopupView = Me.slueWPView
        Me.slueWP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueWP.Size = New System.Drawing.Size(359, 43)
        Me.slueWP.TabIndex = 1717
        Me.slueWPView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueWPView.Name = "slueWPView"
        Me.slueWPView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueWPView.OptionsView.ShowGroupPanel = False
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl54.TabIndex = 2554
        Me.PanelNoche.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelNoche.Controls.Add(Me.chkNoche)
        Me.PanelNoche.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNoche.Location = New System.Drawing.Point(0, 31)
        Me.PanelNoche.Name = "PanelNoche"
        Me.PanelNoche.Size = New System.Drawing.Size(359, 31)
        Me.PanelNoche.TabIndex = 2504
        Me.PanelNoche.Visible = False
        Me.chkNoche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkNoche.EnterMoveNextControl = True
        Me.chkNoche.Location = New System.Drawing.Point(0, 0)
        Me.chkNoche.Name = "chkNoche"
        Me.chkNoche.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkNoche.Properties.Appearance.Options.UseFont = True
        Me.chkNoche.Properties.AutoHeight = False
        Me.chkNoche.Properties.Caption = "Evento de Noche"
        Me.chkNoche.Size = New System.Drawing.Size(359, 31)
        Me.chkNoche.TabIndex = 2448
        Me.chkNoche.Tag = ""
        Me.PanelDia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDia.Controls.Add(Me.chkDia)
        Me.PanelDia.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDia.Location = New System.Drawing.Point(0, 0)
        Me.PanelDia.Name = "PanelDia"
        Me.PanelDia.Size = New System.Drawing.Size(359, 31)
        Me.PanelDia.TabIndex = 2503
        Me.PanelDia.Visible = False
    End Sub
End Class
