Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesClientes))
        Me.dtFechaMontaje.Properties.UseReadOnlyAppearance = False
        Me.dtFechaMontaje.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaMontaje.TabIndex = 1393
        Me.dtFechaMontaje.Tag = ""
        Me.dtFechaMontaje.ToolTipTitle = "Fecha Montaje"
        '
        'chkEnviado
        '
        Me.chkEnviado.Enabled = False
        Me.chkEnviado.Location = New System.Drawing.Point(814, 30)
        Me.chkEnviado.Name = "chkEnviado"
        Me.chkEnviado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkEnviado.Properties.Appearance.Options.UseFont = True
        Me.chkEnviado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEnviado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkEnviado.Properties.AutoHeight = False
        Me.chkEnviado.Properties.Caption = "Enviado por Email"
        Me.chkEnviado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkEnviado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEnviado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEnviado.Properties.ReadOnly = True
        Me.chkEnviado.Size = New System.Drawing.Size(135, 30)
        Me.chkEnviado.TabIndex = 1397
        Me.chkEnviado.Tag = ""
        Me.chkEnviado.ToolTipTitle = "Enviado por Email"
        Me.chkEnviado.Visible = False
        '
        'nbInfoPendientes
        '
        Me.nbInfoPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nbInfoPendientes.Appearance.Options.UseFont = True
        Me.nbInfoPendientes.Appearance.Options.UseTextOptions = True
        Me.nbInfoPendientes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nbInfoPendientes.ImageOptions.SvgImage = CType(resources.GetObject("nbInfoPendientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInfoPendientes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInfoPendientes.Location = New System.Drawing.Point(814, 105)
        Me.nbInfoPendientes.Name = "nbInfoPendientes"
        Me.nbInfoPendientes.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.nbInfoPendientes.Size = New System.Drawing.Size(135, 55)
        Me.nbInfoPendientes.TabIndex = 2483
        Me.nbInfoPendientes.Text = "Importe Pendiente de Cobro"
        Me.nbInfoPendientes.Visible = False
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(0, 51)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.AdvancedModeOptions.Label = "Tipo Evento:"
        Me.slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueEvento.Properties.Appearance.Options.UseFont = True
        Me.slueEvento.Properties.AutoHeight = False
        Me.slueEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEvento.Properties.NullText = ""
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
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(357, 51)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(98, 36)
        Me.LabelControl13.TabIndex = 2489
        '
        'LabelControl4
        '
        Me.LabelControl4.AccessibleName = "COLORSKIN"
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(809, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(145, 160)
        Me.LabelControl4.TabIndex = 2490
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl3.Location = New System.Drawing.Point(1320, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(412, 160)
        Me.LabelControl3.TabIndex = 2485
        '
        'TabDatos
        '
        Me.TabDatos.Caption = "Datos"
        Me.TabDatos.Controls.Add(Me.PanelDoc)
        Me.TabDatos.ImageOptions.SvgImage = CType(resources.GetObject("TabDatos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDatos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDatos.Name = "TabDatos"
        Me.TabDatos.Size = New System.Drawing.Size(1754, 183)
        '
        'PanelDoc
        '
        Me.PanelDoc.AccessibleName = ""
        Me.PanelDoc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDoc.Controls.Add(Me.HtmlContentControl1)
        Me.PanelDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDoc.Location = New System.Drawing.Point(0, 0)
        Me.PanelDoc.Name = "PanelDoc"
        Me.PanelDoc.Size = New System.Drawing.Size(1754, 183)
        Me.PanelDoc.TabIndex = 2508
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.PanelDatos)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""PanelDatos"" class=""po" &
            "sicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl1.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(1754, 183)
        Me.HtmlContentControl1.TabIndex = 2589
        Me.HtmlContentControl1.TabStop = False
        '
        'PanelDatos
        '
        Me.PanelDatos.AccessibleName = "TRANSPARENTE"
        Me.PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatos.Controls.Add(Me.txtComiRepre)
        Me.PanelDatos.Controls.Add(Me.slueFormaPago)
        Me.PanelDatos.Controls.Add(Me.chkGastosGenerales)
        Me.PanelDatos.Controls.Add(Me.txtSuDocumento)
        Me.PanelDatos.Controls.Add(Me.txtRecogida)
        Me.PanelDatos.Controls.Add(Me.txtHoraPrep)
        Me.PanelDatos.Controls.Add(Me.txtRealizadoPor)
        Me.PanelDatos.Controls.Add(Me.sluePreparadoPor)
        Me.PanelDatos.Controls.Add(Me.slueTransportistaRec)
        Me.PanelDatos.Controls.Add(Me.txtNumeroAux)
        Me.PanelDatos.Controls.Add(Me.txtEnvio)
        Me.PanelDatos.Controls.Add(Me.cboGrupoDoc)
        Me.PanelDatos.Controls.Add(Me.txtHora)
        Me.PanelDatos.Controls.Add(Me.txtSolicitadoPor)
        Me.PanelDatos.Controls.Add(Me.slueRepresentante)
        Me.PanelDatos.Controls.Add(Me.txtCif)
        Me.PanelDatos.Controls.Add(Me.slueBancoCobro)
        Me.PanelDatos.Controls.Add(Me.slueTransportista)
        Me.PanelDatos.Controls.Add(Me.chkAlquiler)
        Me.PanelDatos.Controls.Add(Me.txtCodigo)
        Me.PanelDatos.Controls.Add(Me.txtInfoBanco)
        Me.PanelDatos.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelDatos.Controls.Add(Me.slueDomiEnvio)
        Me.PanelDatos.Controls.Add(Me.slueIdBanco)
        Me.PanelDatos.Controls.Add(Me.LabelControl7)
        Me.PanelDatos.Controls.Add(Me.LabelControl9)
        Me.PanelDatos.Controls.Add(Me.LabelControl16)
        Me.PanelDatos.Location = New System.Drawing.Point(11, 11)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(1732, 158)
        Me.PanelDatos.TabIndex = 2472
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
        Me.txtComiRepre.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtComiRepre.Properties.NullText = "0"
        Me.txtComiRepre.Size = New System.Drawing.Size(57, 49)
        Me.txtComiRepre.TabIndex = 1791
        Me.txtComiRepre.Tag = "numComiRepre"
        Me.txtComiRepre.ToolTipTitle = "Porcentaje Comisión del Comercial"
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
        'chkGastosGenerales
        '
        Me.chkGastosGenerales.Location = New System.Drawing.Point(1371, 35)
        Me.chkGastosGenerales.Name = "chkGastosGenerales"
        Me.chkGastosGenerales.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkGastosGenerales.Properties.Appearance.Options.UseFont = True
        Me.chkGastosGenerales.Properties.Appearance.Options.UseTextOptions = True
        Me.chkGastosGenerales.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkGastosGenerales.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkGastosGenerales.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkGastosGenerales.Properties.AutoHeight = False
        Me.chkGastosGenerales.Properties.Caption = "Gastos Generales"
        Me.chkGastosGenerales.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkGastosGenerales.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkGastosGenerales.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkGastosGenerales.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkGastosGenerales.Size = New System.Drawing.Size(119, 33)
        Me.chkGastosGenerales.TabIndex = 1712
        Me.chkGastosGenerales.Tag = "bGastosGenerales"
        Me.chkGastosGenerales.ToolTipTitle = "Gastos Generales"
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
        Me.txtSuDocumento.Size = New System.Drawing.Size(251, 36)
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
        'txtHoraPrep
        '
        Me.txtHoraPrep.EditValue = ""
        Me.txtHoraPrep.Enabled = False
        Me.txtHoraPrep.EnterMoveNextControl = True
        Me.txtHoraPrep.Location = New System.Drawing.Point(1306, 37)
        Me.txtHoraPrep.Name = "txtHoraPrep"
        Me.txtHoraPrep.Properties.AdvancedModeOptions.Label = "Hora:"
        Me.txtHoraPrep.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtHoraPrep.Properties.Appearance.Options.UseFont = True
        Me.txtHoraPrep.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHoraPrep.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHoraPrep.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtHoraPrep.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtHoraPrep.Properties.AutoHeight = False
        Me.txtHoraPrep.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHoraPrep.Properties.EditFormat.FormatString = "d"
        Me.txtHoraPrep.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtHoraPrep.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtHoraPrep.Properties.MaskSettings.Set("mask", "t")
        Me.txtHoraPrep.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraPrep.Size = New System.Drawing.Size(48, 36)
        Me.txtHoraPrep.TabIndex = 1847
        Me.txtHoraPrep.Tag = ""
        Me.txtHoraPrep.ToolTipTitle = "Hora Preparado"
        '
        'txtRealizadoPor
        '
        Me.txtRealizadoPor.EditValue = ""
        Me.txtRealizadoPor.Enabled = False
        Me.txtRealizadoPor.EnterMoveNextControl = True
        Me.txtRealizadoPor.Location = New System.Drawing.Point(1103, 0)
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
        'sluePreparadoPor
        '
        Me.sluePreparadoPor.EditValue = " "
        Me.sluePreparadoPor.Location = New System.Drawing.Point(1103, 37)
        Me.sluePreparadoPor.Name = "sluePreparadoPor"
        Me.sluePreparadoPor.Properties.AdvancedModeOptions.Label = "Preparado por"
        Me.sluePreparadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.sluePreparadoPor.Properties.Appearance.Options.UseFont = True
        Me.sluePreparadoPor.Properties.AutoHeight = False
        Me.sluePreparadoPor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.sluePreparadoPor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePreparadoPor.Properties.NullText = ""
        Me.sluePreparadoPor.Properties.PopupView = Me.sluePreparadoPorView
        Me.sluePreparadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.sluePreparadoPor.Size = New System.Drawing.Size(202, 36)
        Me.sluePreparadoPor.TabIndex = 1846
        Me.sluePreparadoPor.Tag = ""
        Me.sluePreparadoPor.ToolTipTitle = "Preparado por"
        '
        'sluePreparadoPorView
        '
        Me.sluePreparadoPorView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.sluePreparadoPorView.Name = "sluePreparadoPorView"
        Me.sluePreparadoPorView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.sluePreparadoPorView.OptionsView.ShowGroupPanel = False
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
        'txtNumeroAux
        '
        Me.txtNumeroAux.EditValue = ""
        Me.txtNumeroAux.EnterMoveNextControl = True
        Me.txtNumeroAux.Location = New System.Drawing.Point(257, 87)
        Me.txtNumeroAux.Name = "txtNumeroAux"
        Me.txtNumeroAux.Properties.AdvancedModeOptions.Label = "Número Auxiliar:"
        Me.txtNumeroAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNumeroAux.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroAux.Properties.AutoHeight = False
        Me.txtNumeroAux.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumeroAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumeroAux.Properties.UseReadOnlyAppearance = False
        Me.txtNumeroAux.Size = New System.Drawing.Size(251, 36)
        Me.txtNumeroAux.TabIndex = 1834
        Me.txtNumeroAux.Tag = ""
        Me.txtNumeroAux.ToolTipTitle = "Número Auxiliar"
        '
        'txtEnvio
        '
        Me.txtEnvio.EditValue = ""
        Me.txtEnvio.Location = New System.Drawing.Point(509, 0)
        Me.txtEnvio.Name = "txtEnvio"
        Me.txtEnvio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEnvio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEnvio.Properties.AdvancedModeOptions.Label = "Dirección de Entrega:"
        Me.txtEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEnvio.Properties.Appearance.Options.UseFont = True
        Me.txtEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEnvio.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtEnvio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEnvio.Size = New System.Drawing.Size(308, 86)
        Me.txtEnvio.TabIndex = 1859
        Me.txtEnvio.Tag = ""
        Me.txtEnvio.ToolTipTitle = "Envío"
        '
        'cboGrupoDoc
        '
        Me.cboGrupoDoc.Location = New System.Drawing.Point(846, 0)
        Me.cboGrupoDoc.Name = "cboGrupoDoc"
        Me.cboGrupoDoc.Properties.AccessibleName = ""
        Me.cboGrupoDoc.Properties.AdvancedModeOptions.Label = "Grupo Documentos:"
        Me.cboGrupoDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cboGrupoDoc.Properties.Appearance.Options.UseFont = True
        Me.cboGrupoDoc.Properties.AutoHeight = False
        Me.cboGrupoDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboGrupoDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboGrupoDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboGrupoDoc.Size = New System.Drawing.Size(256, 36)
        Me.cboGrupoDoc.TabIndex = 1842
        Me.cboGrupoDoc.Tag = ""
        Me.cboGrupoDoc.ToolTipTitle = "Grupo de Documentos"
        '
        'txtHora
        '
        Me.txtHora.EditValue = ""
        Me.txtHora.Enabled = False
        Me.txtHora.EnterMoveNextControl = True
        Me.txtHora.Location = New System.Drawing.Point(1306, 0)
        Me.txtHora.Name = "txtHora"
        Me.txtHora.Properties.AdvancedModeOptions.Label = "Hora:"
        Me.txtHora.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtHora.Properties.Appearance.Options.UseFont = True
        Me.txtHora.Properties.Appearance.Options.UseTextOptions = True
        Me.txtHora.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtHora.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtHora.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtHora.Properties.AutoHeight = False
        Me.txtHora.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHora.Properties.EditFormat.FormatString = "d"
        Me.txtHora.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.txtHora.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtHora.Properties.MaskSettings.Set("mask", "t")
        Me.txtHora.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHora.Size = New System.Drawing.Size(48, 36)
        Me.txtHora.TabIndex = 1841
        Me.txtHora.Tag = ""
        Me.txtHora.ToolTipTitle = "Hora Creación"
    End Sub

End Class
