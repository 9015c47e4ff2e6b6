Partial Class ctlFacturasEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de componentes requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de componentes.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlFacturasEvento))
        DirectCast(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.deFDevolucion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.dtFechaAux.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.chkContabilizada.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabDatos.SuspendLayout()
        Me.PanelDoc.SuspendLayout()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        Me.PanelDatos.SuspendLayout()
        DirectCast(Me.slueContrato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.slueContratoView, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.sluePartida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.sluePartidaView, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.chkGastosGenerales.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txtComiRepre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txtOrdenRep.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txtRecogida.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.cmdIrPresu, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.slueTransportistaRec.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.slueViewTransportistaRec, System.ComponentModel.ISupportInitialize).BeginInit()
        DirectCast(Me.txtEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'slueEvento.Properties
        '
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEvento.Size = New System.Drawing.Size(185, 36)
        Me.slueEvento.TabIndex = 1717
        Me.slueEvento.Tag = ""
        Me.slueEvento.ToolTipTitle = "Tipo de Evento"
        '
        'slueEventoView
        '
        Me.slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoView.Name = "slueEventoView"
        Me.slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoView.OptionsView.ShowGroupPanel = False
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(616, 51)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "Fecha:"
        Me.dtFecha.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecha.Properties.Appearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "")
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Size = New System.Drawing.Size(84, 36)
        Me.dtFecha.TabIndex = 1815
        Me.dtFecha.Tag = ""
        Me.dtFecha.ToolTipTitle = "Fecha Documento"
        '
        'slueNombre
        '
        Me.slueNombre.EditValue = ""
        Me.slueNombre.Location = New System.Drawing.Point(456, 0)
        Me.slueNombre.Name = "slueNombre"
        Me.slueNombre.Properties.AdvancedModeOptions.Label = "Cliente:"
        Me.slueNombre.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueNombre.Properties.Appearance.Options.UseFont = True
        Me.slueNombre.Properties.AutoHeight = False
        Me.slueNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueNombre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueNombre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueNombre.Properties.NullText = ""
        Me.slueNombre.Properties.PopupView = Me.slueViewNombre
        Me.slueNombre.Properties.UseReadOnlyAppearance = False
        Me.slueNombre.Size = New System.Drawing.Size(352, 50)
        Me.slueNombre.TabIndex = 1791
        Me.slueNombre.Tag = "strNomCliente"
        Me.slueNombre.ToolTipTitle = "Nombre del Cliente"
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'memNotas
        '
        Me.memNotas.EditValue = ""
        Me.memNotas.Location = New System.Drawing.Point(955, 0)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memNotas.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(398, 161)
        Me.memNotas.TabIndex = 1133
        Me.memNotas.Tag = ""
        Me.memNotas.ToolTipTitle = "Notas del Documento"
        '
        'deFDevolucion
        '
        Me.deFDevolucion.EditValue = ""
        Me.deFDevolucion.EnterMoveNextControl = True
        Me.deFDevolucion.Location = New System.Drawing.Point(357, 88)
        Me.deFDevolucion.Name = "deFDevolucion"
        Me.deFDevolucion.Properties.AdvancedModeOptions.Label = "Devolución:"
        Me.deFDevolucion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.deFDevolucion.Properties.Appearance.Options.UseFont = True
        Me.deFDevolucion.Properties.AutoHeight = False
        Me.deFDevolucion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.deFDevolucion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFDevolucion.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFDevolucion.Properties.DisplayFormat.FormatString = ""
        Me.deFDevolucion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deFDevolucion.Properties.EditFormat.FormatString = ""
        Me.deFDevolucion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.deFDevolucion.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.deFDevolucion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deFDevolucion.Properties.UseReadOnlyAppearance = False
        Me.deFDevolucion.Size = New System.Drawing.Size(98, 36)
        Me.deFDevolucion.TabIndex = 1741
        Me.deFDevolucion.Tag = ""
        Me.deFDevolucion.ToolTipTitle = "Fecha Devolución"
        '
        'dtFechaAux
        '
        Me.dtFechaAux.EditValue = ""
        Me.dtFechaAux.EnterMoveNextControl = True
        Me.dtFechaAux.Location = New System.Drawing.Point(0, 88)
        Me.dtFechaAux.Name = "dtFechaAux"
        Me.dtFechaAux.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.dtFechaAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaAux.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAux.Properties.AutoHeight = False
        Me.dtFechaAux.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaAux.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAux.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAux.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaAux.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaAux.Properties.EditFormat.FormatString = ""
        Me.dtFechaAux.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaAux.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaAux.Properties.UseReadOnlyAppearance = False
        Me.dtFechaAux.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaAux.TabIndex = 1744
        Me.dtFechaAux.Tag = ""
        Me.dtFechaAux.ToolTipTitle = "Fecha Auxiliar"
        '
        'txtIdEvento
        '
        Me.txtIdEvento.EditValue = "0"
        Me.txtIdEvento.Enabled = False
        Me.txtIdEvento.EnterMoveNextControl = True
        Me.txtIdEvento.Location = New System.Drawing.Point(0, 125)
        Me.txtIdEvento.Name = "txtIdEvento"
        Me.txtIdEvento.Properties.AccessibleName = "Entero"
        Me.txtIdEvento.Properties.AdvancedModeOptions.Label = "Nº Evento:"
        Me.txtIdEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdEvento.Properties.Appearance.Options.UseFont = True
        Me.txtIdEvento.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIdEvento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIdEvento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtIdEvento.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtIdEvento.Properties.AutoHeight = False
        Me.txtIdEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdEvento.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdEvento.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdEvento.Size = New System.Drawing.Size(84, 36)
        Me.txtIdEvento.TabIndex = 2484
        Me.txtIdEvento.Tag = ""
        Me.txtIdEvento.ToolTipTitle = "Versión del Presupuesto"
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(0, 0)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservaciones.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(455, 50)
        Me.memObservaciones.TabIndex = 1131
        Me.memObservaciones.Tag = ""
        Me.memObservaciones.ToolTipTitle = "Evento"
        '
        'LabelControl13
        '
        Me.LabelControl13.AccessibleName = "COLORSKIN"
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl13.Location = New System.Drawing.Point(357, 51)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(98, 36)
        Me.LabelControl13.TabIndex = 2489
        '
        'chkContabilizada
        '
        Me.chkContabilizada.Enabled = False
        Me.chkContabilizada.Location = New System.Drawing.Point(814, 28)
        Me.chkContabilizada.Name = "chkContabilizada"
        Me.chkContabilizada.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkContabilizada.Properties.Appearance.Options.UseFont = True
        Me.chkContabilizada.Properties.Caption = "Contabilizada"
        Me.chkContabilizada.Properties.ReadOnly = True
        Me.chkContabilizada.Size = New System.Drawing.Size(135, 22)
        Me.chkContabilizada.TabIndex = 2521
        Me.chkContabilizada.Tag = "bolContabilizada"
        Me.chkContabilizada.Visible = False
        '
        'LabelControl7
        '
        Me.LabelControl7.AccessibleName = "COLORSKIN"
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(809, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(145, 160)
        Me.LabelControl7.TabIndex = 2490
        '
        'LabelControl4
        '
        Me.LabelControl4.AccessibleName = "COLORSKIN"
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseForeColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl4.Location = New System.Drawing.Point(1359, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(460, 160)
        Me.LabelControl4.TabIndex = 2485
        '
        'TabDatos
        '
        Me.TabDatos.Caption = "Datos"
        Me.TabDatos.Controls.Add(Me.PanelDoc)
        Me.TabDatos.ImageOptions.SvgImage = CType(resources.GetObject("TabDatos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDatos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDatos.Name = "TabDatos"
        Me.TabDatos.Size = New System.Drawing.Size(1841, 183)
        '
        'PanelDoc
        '
        Me.PanelDoc.AccessibleName = ""
        Me.PanelDoc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDoc.Controls.Add(Me.HtmlContentControl1)
        Me.PanelDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDoc.Location = New System.Drawing.Point(0, 0)
        Me.PanelDoc.Name = "PanelDoc"
        Me.PanelDoc.Size = New System.Drawing.Size(1841, 183)
        Me.PanelDoc.TabIndex = 2508
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.PanelDatos)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelDatos"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</di" &
            "v>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl1.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(1841, 183)
        Me.HtmlContentControl1.TabIndex = 2589
        Me.HtmlContentControl1.TabStop = False
        '
        'PanelDatos
        '
        Me.PanelDatos.AccessibleName = "TRANSPARENTE"
        Me.PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatos.Controls.Add(Me.cmdActuSuNumDoc)
        Me.PanelDatos.Controls.Add(Me.slueContrato)
        Me.PanelDatos.Controls.Add(Me.sluePartida)
        Me.PanelDatos.Controls.Add(Me.chkGastosGenerales)
        Me.PanelDatos.Controls.Add(Me.cboMesNcobro)
        Me.PanelDatos.Controls.Add(Me.txtDiasCobro2)
        Me.PanelDatos.Controls.Add(Me.txtComiRepre)
        Me.PanelDatos.Controls.Add(Me.txtDiasCobro1)
        Me.PanelDatos.Controls.Add(Me.slueFormaPago)
        Me.PanelDatos.Controls.Add(Me.txtOrdenRep)
        Me.PanelDatos.Controls.Add(Me.txtSuDocumento)
        Me.PanelDatos.Controls.Add(Me.txtRecogida)
        Me.PanelDatos.Controls.Add(Me.cmdIrPresu)
        Me.PanelDatos.Controls.Add(Me.txtRealizadoPor)
        Me.PanelDatos.Controls.Add(Me.slueTransportistaRec)
        Me.PanelDatos.Controls.Add(Me.txtEnvio)
        Me.PanelDatos.Controls.Add(Me.cboGrupoDoc)
        Me.PanelDatos.Controls.Add(Me.txtHora)
        Me.PanelDatos.Controls.Add(Me.txtSolicitadoPor)
        Me.PanelDatos.Controls.Add(Me.slueRepresentante)
        Me.PanelDatos.Controls.Add(Me.slueBancoCobro)
        Me.PanelDatos.Controls.Add(Me.slueTransportista)
        Me.PanelDatos.Controls.Add(Me.chkAlquiler)
        Me.PanelDatos.Controls.Add(Me.txtCodigo)
        Me.PanelDatos.Controls.Add(Me.txtInfoBanco)
        Me.PanelDatos.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelDatos.Controls.Add(Me.slueDomiEnvio)
        Me.PanelDatos.Controls.Add(Me.slueIdBanco)
        Me.PanelDatos.Controls.Add(Me.LabelControl9)
        Me.PanelDatos.Controls.Add(Me.txtCif)
        Me.PanelDatos.Controls.Add(Me.txtNumeroAux)
        Me.PanelDatos.Controls.Add(Me.txtNumPresu)
        Me.PanelDatos.Controls.Add(Me.LabelControl16)
        Me.PanelDatos.Controls.Add(Me.LabelControl5)
        Me.PanelDatos.Location = New System.Drawing.Point(11, 11)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(1819, 158)
        Me.PanelDatos.TabIndex = 2472
        '
        'cmdActuSuNumDoc
        '
        Me.cmdActuSuNumDoc.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActuSuNumDoc.Appearance.Options.UseFont = True
        Me.cmdActuSuNumDoc.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdActuSuNumDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuSuNumDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuSuNumDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuSuNumDoc.Location = New System.Drawing.Point(481, 124)
        Me.cmdActuSuNumDoc.Name = "cmdActuSuNumDoc"
        Me.cmdActuSuNumDoc.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActuSuNumDoc.Size = New System.Drawing.Size(27, 34)
        Me.cmdActuSuNumDoc.TabIndex = 2493
        Me.cmdActuSuNumDoc.ToolTip = "Actualizar Su Nº de Documento"
        '
        'slueContrato
        '
        Me.slueContrato.EditValue = ""
        Me.slueContrato.Location = New System.Drawing.Point(1123, 74)
        Me.slueContrato.Name = "slueContrato"
        Me.slueContrato.Properties.AdvancedModeOptions.Label = "Contrato:"
        Me.slueContrato.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueContrato.Properties.Appearance.Options.UseFont = True
        Me.slueContrato.Properties.AutoHeight = False
        Me.slueContrato.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueContrato.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueContrato.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueContrato.Properties.NullText = ""
        Me.slueContrato.Properties.PopupView = Me.slueContratoView
        Me.slueContrato.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueContrato.Size = New System.Drawing.Size(251, 36)
        Me.slueContrato.TabIndex = 1796
        Me.slueContrato.Tag = "numCdContrato"
        Me.slueContrato.ToolTipTitle = "Código Forma de Pago"
        '
        'slueContratoView
        '
        Me.slueContratoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueContratoView.Name = "slueContratoView"
        Me.slueContratoView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueContratoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueContratoView.OptionsView.ShowGroupPanel = False
        '
        'sluePartida
        '
        Me.sluePartida.EditValue = ""
        Me.sluePartida.Location = New System.Drawing.Point(1123, 111)
        Me.sluePartida.Name = "sluePartida"
        Me.sluePartida.Properties.AdvancedModeOptions.Label = "Partida / Lote:"
        Me.sluePartida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sluePartida.Properties.Appearance.Options.UseFont = True
        Me.sluePartida.Properties.AutoHeight = False
        Me.sluePartida.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.sluePartida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePartida.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.sluePartida.Properties.NullText = ""
        Me.sluePartida.Properties.PopupView = Me.sluePartidaView
        Me.sluePartida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.sluePartida.Size = New System.Drawing.Size(251, 47)
        Me.sluePartida.TabIndex = 1797
        Me.sluePartida.Tag = "numCdPartida"
        Me.sluePartida.ToolTipTitle = "Código Forma de Pago"
        '
        'sluePartidaView
        '
        Me.sluePartidaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.sluePartidaView.Name = "sluePartidaView"
        Me.sluePartidaView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.sluePartidaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.sluePartidaView.OptionsView.ShowGroupPanel = False
        '
        'chkGastosGenerales
        '
        Me.chkGastosGenerales.Location = New System.Drawing.Point(1396, 33)
        Me.chkGastosGenerales.Name = "chkGastosGenerales"
        Me.chkGastosGenerales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkGastosGenerales.Properties.Appearance.Options.UseFont = True
        Me.chkGastosGenerales.Properties.Appearance.Options.UseTextOptions = True
        Me.chkGastosGenerales.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkGastosGenerales.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkGastosGenerales.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkGastosGenerales.Properties.AutoHeight = False
        Me.chkGastosGenerales.Properties.Caption = "Gastos Generales"
        Me.chkGastosGenerales.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkGastosGenerales.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkGastosGenerales.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkGastosGenerales.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkGastosGenerales.Size = New System.Drawing.Size(119, 33)
        Me.chkGastosGenerales.TabIndex = 1712
        Me.chkGastosGenerales.Tag = "bGastosGenerales"
        Me.chkGastosGenerales.ToolTipTitle = "Gastos Generales"
        '
        'cboMesNcobro
        '
        Me.cboMesNcobro.EditValue = ""
        Me.cboMesNcobro.EnterMoveNextControl = True
        Me.cboMesNcobro.Location = New System.Drawing.Point(846, 111)
        Me.cboMesNcobro.Name = "cboMesNcobro"
        Me.cboMesNcobro.Properties.AdvancedModeOptions.Label = "Mes de NO Pago:"
        Me.cboMesNcobro.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.cboMesNcobro.Properties.Appearance.Options.UseBorderColor = True
        Me.cboMesNcobro.Properties.AutoHeight = False
        Me.cboMesNcobro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboMesNcobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboMesNcobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboMesNcobro.Size = New System.Drawing.Size(128, 47)
        Me.cboMesNcobro.TabIndex = 1865
        Me.cboMesNcobro.Tag = ""
        Me.cboMesNcobro.ToolTipTitle = "Mes de no Pago"
        '
        'txtDiasCobro2
        '
        Me.txtDiasCobro2.EditValue = ""
        Me.txtDiasCobro2.EnterMoveNextControl = True
        Me.txtDiasCobro2.Location = New System.Drawing.Point(1049, 111)
        Me.txtDiasCobro2.Name = "txtDiasCobro2"
        Me.txtDiasCobro2.Properties.AdvancedModeOptions.Label = "Día Pago 2:"
        Me.txtDiasCobro2.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiasCobro2.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDiasCobro2.Properties.AutoHeight = False
        Me.txtDiasCobro2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDiasCobro2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCobro2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDiasCobro2.Size = New System.Drawing.Size(73, 47)
        Me.txtDiasCobro2.TabIndex = 1864
        Me.txtDiasCobro2.Tag = ""
        Me.txtDiasCobro2.ToolTipTitle = "Día 2 de Pago"
        '
        'txtComiRepre
        '
        Me.txtComiRepre.EditValue = ""
        Me.txtComiRepre.EnterMoveNextControl = True
        Me.txtComiRepre.Location = New System.Drawing.Point(451, 0)
        Me.txtComiRepre.Name = "txtComiRepre"
        Me.txtComiRepre.Properties.AccessibleName = "Porcentaje"
        Me.txtComiRepre.Properties.AdvancedModeOptions.Label = "% Com.:"
        Me.txtComiRepre.Properties.AutoHeight = False
        Me.txtComiRepre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtComiRepre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.[Custom]
        Me.txtComiRepre.Properties.NullText = "0"
        Me.txtComiRepre.Size = New System.Drawing.Size(57, 49)
        Me.txtComiRepre.TabIndex = 1791
        Me.txtComiRepre.Tag = "numComiRepre"
        Me.txtComiRepre.ToolTipTitle = "Porcentaje Comisión del Comercial"
        '
        'txtDiasCobro1
        '
        Me.txtDiasCobro1.EditValue = ""
        Me.txtDiasCobro1.EnterMoveNextControl = True
        Me.txtDiasCobro1.Location = New System.Drawing.Point(975, 111)
        Me.txtDiasCobro1.Name = "txtDiasCobro1"
        Me.txtDiasCobro1.Properties.AdvancedModeOptions.Label = "Día Pago 1:"
        Me.txtDiasCobro1.Properties.Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiasCobro1.Properties.Appearance.Options.UseBorderColor = True
        Me.txtDiasCobro1.Properties.AutoHeight = False
        Me.txtDiasCobro1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDiasCobro1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCobro1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDiasCobro1.Size = New System.Drawing.Size(73, 47)
        Me.txtDiasCobro1.TabIndex = 1863
        Me.txtDiasCobro1.Tag = ""
        Me.txtDiasCobro1.ToolTipTitle = "Día 1 de Pago"
        '
        'slueFormaPago
        '
        Me.slueFormaPago.EditValue = ""
        Me.slueFormaPago.Location = New System.Drawing.Point(0, 50)
        Me.slueFormaPago.Name = "slueFormaPago"
        Me.slueFormaPago.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        Me.slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueFormaPago.Properties.Appearance.Options.UseFont = True
        Me.slueFormaPago.Properties.AutoHeight = False
        Me.slueFormaPago.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPago.Properties.NullText = ""
        Me.slueFormaPago.Properties.PopupView = Me.slueViewFormaPago
        Me.slueFormaPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormaPago.Properties.UseReadOnlyAppearance = False
        Me.slueFormaPago.Size = New System.Drawing.Size(256, 36)
        Me.slueFormaPago.TabIndex = 1838
        Me.slueFormaPago.Tag = ""
        Me.slueFormaPago.ToolTipTitle = "Código Forma de Pago"
        '
        'slueViewFormaPago
        '
        Me.slueViewFormaPago.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPago.Name = "slueViewFormaPago"
        Me.slueViewFormaPago.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPago.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPago.OptionsView.ShowGroupPanel = False
        '
        'txtOrdenRep
        '
        Me.txtOrdenRep.EditValue = ""
        Me.txtOrdenRep.Enabled = False
        Me.txtOrdenRep.EnterMoveNextControl = True
        Me.txtOrdenRep.Location = New System.Drawing.Point(846, 74)
        Me.txtOrdenRep.Name = "txtOrdenRep"
        Me.txtOrdenRep.Properties.AdvancedModeOptions.Label = "Nº Orden Reparación:"
        Me.txtOrdenRep.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrdenRep.Properties.Appearance.Options.UseFont = True
        Me.txtOrdenRep.Properties.AutoHeight = False
        Me.txtOrdenRep.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtOrdenRep.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtOrdenRep.Properties.UseReadOnlyAppearance = False
        Me.txtOrdenRep.Size = New System.Drawing.Size(276, 36)
        Me.txtOrdenRep.TabIndex = 1860
        Me.txtOrdenRep.Tag = "strNumOrden"
        Me.txtOrdenRep.ToolTipTitle = "Nº Orden Reparación"
        Me.txtOrdenRep.Visible = False
        '
        'txtSuDocumento
        '
        Me.txtSuDocumento.EditValue = ""
        Me.txtSuDocumento.EnterMoveNextControl = True
        Me.txtSuDocumento.Location = New System.Drawing.Point(257, 124)
        Me.txtSuDocumento.Name = "txtSuDocumento"
        Me.txtSuDocumento.Properties.AdvancedModeOptions.Label = "Su Nº Documento:"
        Me.txtSuDocumento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSuDocumento.Properties.Appearance.Options.UseFont = True
        Me.txtSuDocumento.Properties.AutoHeight = False
        Me.txtSuDocumento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSuDocumento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSuDocumento.Properties.UseReadOnlyAppearance = False
        Me.txtSuDocumento.Size = New System.Drawing.Size(223, 36)
        Me.txtSuDocumento.TabIndex = 1833
        Me.txtSuDocumento.Tag = ""
        Me.txtSuDocumento.ToolTipTitle = "Su Nº de Documento"
        '
        'txtRecogida
        '
        Me.txtRecogida.EditValue = ""
        Me.txtRecogida.Location = New System.Drawing.Point(509, 87)
        Me.txtRecogida.Name = "txtRecogida"
        Me.txtRecogida.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRecogida.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRecogida.Properties.AdvancedModeOptions.Label = "Dirección de Recogida:"
        Me.txtRecogida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRecogida.Properties.Appearance.Options.UseFont = True
        Me.txtRecogida.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRecogida.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtRecogida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRecogida.Size = New System.Drawing.Size(308, 73)
        Me.txtRecogida.TabIndex = 1858
        Me.txtRecogida.Tag = ""
        Me.txtRecogida.ToolTipTitle = "Recogida"
        '
        'cmdIrPresu
        '
        Me.cmdIrPresu.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIrPresu.Appearance.Options.UseFont = True
        Me.cmdIrPresu.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdIrPresu.ImageOptions.SvgImage = CType(resources.GetObject("cmdIrPresu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdIrPresu.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdIrPresu.Location = New System.Drawing.Point(846, 37)
        Me.cmdIrPresu.Name = "cmdIrPresu"
        Me.cmdIrPresu.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdIrPresu.Size = New System.Drawing.Size(27, 36)
        Me.cmdIrPresu.TabIndex = 1863
        Me.cmdIrPresu.ToolTip = "Abrir Factura"
        Me.cmdIrPresu.Visible = False
        '
        'txtRealizadoPor
        '
        Me.txtRealizadoPor.EditValue = ""
        Me.txtRealizadoPor.Enabled = False
        Me.txtRealizadoPor.EnterMoveNextControl = True
        Me.txtRealizadoPor.Location = New System.Drawing.Point(1123, 0)
        Me.txtRealizadoPor.Name = "txtRealizadoPor"
        Me.txtRealizadoPor.Properties.AdvancedModeOptions.Label = "Realizado por:"
        Me.txtRealizadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRealizadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtRealizadoPor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtRealizadoPor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtRealizadoPor.Properties.AutoHeight = False
        Me.txtRealizadoPor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRealizadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRealizadoPor.Size = New System.Drawing.Size(202, 36)
        Me.txtRealizadoPor.TabIndex = 1848
        Me.txtRealizadoPor.Tag = ""
        Me.txtRealizadoPor.ToolTipTitle = "Realizado por"
        '
        'slueTransportistaRec
        '
        Me.slueTransportistaRec.EditValue = ""
        Me.slueTransportistaRec.Location = New System.Drawing.Point(807, 87)
        Me.slueTransportistaRec.Name = "slueTransportistaRec"
        Me.slueTransportistaRec.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTransportistaRec.Properties.Appearance.Options.UseFont = True
        Me.slueTransportistaRec.Properties.AutoHeight = False
        Me.slueTransportistaRec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTransportistaRec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportistaRec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportistaRec.Properties.NullText = ""
        Me.slueTransportistaRec.Properties.PopupView = Me.slueViewTransportistaRec
        Me.slueTransportistaRec.Size = New System.Drawing.Size(38, 73)
        Me.slueTransportistaRec.TabIndex = 1849
        Me.slueTransportistaRec.Tag = ""
        Me.slueTransportistaRec.ToolTipTitle = "Código Transportista Recogida"
        '
        'slueViewTransportistaRec
        '
        Me.slueViewTransportistaRec.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportistaRec.Name = "slueViewTransportistaRec"
        Me.slueViewTransportistaRec.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportistaRec.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportistaRec.OptionsView.ShowGroupPanel = False
        '
        'txtEnvio
        '
        Me.txtEnvio.EditValue = ""
        Me.txtEnvio.Location = New System.Drawing.Point(509, 0)
        Me.txtEnvio.Name = "txtEnvio"
        Me.txtEnvio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEnvio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEnvio.Properties.AdvancedModeOptions.Label = "Dirección del Envío:"
        Me.PanelReferencia.Controls.SetChildIndex(Me.memNotas, 0)
        Me.PanelReferencia.Controls.SetChildIndex(Me.deFDevolucion, 0)
        Me.PanelReferencia.Controls.SetChildIndex(Me.dtFechaAux, 0)
        Me.PanelReferencia.Controls.SetChildIndex(Me.txtIdEvento, 0)
        Me.PanelReferencia.Controls.SetChildIndex(Me.memObservaciones, 0)
        Me.PanelReferencia.Controls.SetChildIndex(Me.LabelControl4, 0)
        Me.PanelReferencia.Controls.SetChildIndex(Me.LabelControl13, 0)
        Me.PanelReferencia.Controls.SetChildIndex(Me.chkContabilizada, 0)
        Me.PanelReferencia.Controls.SetChildIndex(Me.LabelControl7, 0)
        Me.PanelReferencia.Controls.SetChildIndex(Me.slueEvento, 0)
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deFDevolucion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAux.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkContabilizada.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabDatos.ResumeLayout(False)
        Me.PanelDoc.ResumeLayout(False)
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        Me.PanelDatos.ResumeLayout(False)
        CType(Me.slueContrato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueContratoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePartida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sluePartidaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGastosGenerales.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesNcobro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComiRepre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDiasCobro1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueFormaPago.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewFormaPago, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdenRep.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSuDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecogida.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmdIrPresu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRealizadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTransportistaRec.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewTransportistaRec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
