Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosProve))
        txtNumero.Properties.MaskSettings.Set("mask", "d")
        txtNumero.Properties.NullText = "0"
        txtNumero.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNumero.Properties.UseReadOnlyAppearance = False
        txtNumero.Size = New System.Drawing.Size(60, 36)
        txtNumero.TabIndex = 1814
        txtNumero.Tag = ""
        txtNumero.ToolTipTitle = "Número Documento"
        tnpAlquiler.AccessibleName = "COLORSKIN"
        tnpAlquiler.Buttons.Add(Me.lblAlquiler)
        tnpAlquiler.DefaultCategory.Name = "TileNavCategory3"
        tnpAlquiler.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        tnpAlquiler.Location = New System.Drawing.Point(362, 57)
        tnpAlquiler.Name = "tnpAlquiler"
        tnpAlquiler.Size = New System.Drawing.Size(71, 25)
        tnpAlquiler.TabIndex = 1797
        tnpAlquiler.Text = "1"
        lblAlquiler.Appearance.BackColor = System.Drawing.Color.Gold
        lblAlquiler.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblAlquiler.Appearance.ForeColor = System.Drawing.Color.Black
        lblAlquiler.Appearance.Options.UseBackColor = True
        lblAlquiler.Appearance.Options.UseFont = True
        lblAlquiler.Appearance.Options.UseForeColor = True
        lblAlquiler.AppearanceDisabled.BackColor = System.Drawing.Color.Red
        lblAlquiler.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        lblAlquiler.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        lblAlquiler.AppearanceDisabled.Options.UseBackColor = True
        lblAlquiler.AppearanceDisabled.Options.UseFont = True
        lblAlquiler.AppearanceDisabled.Options.UseForeColor = True
        lblAlquiler.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        lblAlquiler.AppearanceHovered.Options.UseFont = True
        lblAlquiler.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        lblAlquiler.AppearanceSelected.Options.UseFont = True
        lblAlquiler.Caption = "365 Días"
        lblAlquiler.Name = "lblAlquiler"
        lblAlquiler.Visible = False
        '
        'deFRecogida
        '
        deFRecogida.EditValue = ""
        deFRecogida.EnterMoveNextControl = True
        deFRecogida.Location = New System.Drawing.Point(0, 88)
        deFRecogida.Name = "deFRecogida"
        deFRecogida.Properties.AdvancedModeOptions.Label = "Entrega:"
        deFRecogida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        deFRecogida.Properties.Appearance.Options.UseFont = True
        deFRecogida.Properties.AutoHeight = False
        deFRecogida.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        deFRecogida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deFRecogida.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deFRecogida.Properties.DisplayFormat.FormatString = ""
        deFRecogida.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        deFRecogida.Properties.EditFormat.FormatString = ""
        deFRecogida.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        deFRecogida.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        deFRecogida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        deFRecogida.Properties.UseReadOnlyAppearance = False
        deFRecogida.Size = New System.Drawing.Size(84, 36)
        deFRecogida.TabIndex = 1740
        deFRecogida.Tag = ""
        deFRecogida.ToolTipTitle = "Fecha Recogida"
        '
        'dtFechaDesmontaje
        '
        dtFechaDesmontaje.EditValue = ""
        dtFechaDesmontaje.EnterMoveNextControl = True
        dtFechaDesmontaje.Location = New System.Drawing.Point(170, 88)
        dtFechaDesmontaje.Name = "dtFechaDesmontaje"
        dtFechaDesmontaje.Properties.AdvancedModeOptions.Label = "Desmontaje:"
        dtFechaDesmontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtFechaDesmontaje.Properties.Appearance.Options.UseFont = True
        dtFechaDesmontaje.Properties.AutoHeight = False
        dtFechaDesmontaje.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFechaDesmontaje.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaDesmontaje.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaDesmontaje.Properties.DisplayFormat.FormatString = ""
        dtFechaDesmontaje.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaDesmontaje.Properties.EditFormat.FormatString = ""
        dtFechaDesmontaje.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaDesmontaje.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaDesmontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaDesmontaje.Properties.UseReadOnlyAppearance = False
        dtFechaDesmontaje.Size = New System.Drawing.Size(101, 36)
        dtFechaDesmontaje.TabIndex = 1396
        dtFechaDesmontaje.Tag = ""
        dtFechaDesmontaje.ToolTipTitle = "Fecha Desmontaje"
        '
        'txtAño
        '
        txtAño.EditValue = "2024"
        txtAño.EnterMoveNextControl = True
        txtAño.Location = New System.Drawing.Point(520, 51)
        txtAño.Name = "txtAño"
        txtAño.Properties.AccessibleName = "Entero"
        txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtAño.Properties.Appearance.Options.UseFont = True
        txtAño.Properties.Appearance.Options.UseTextOptions = True
        txtAño.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtAño.Properties.AutoHeight = False
        txtAño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtAño.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtAño.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtAño.Properties.MaskSettings.Set("mask", "d")
        txtAño.Properties.NullText = "0"
        txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtAño.Properties.UseReadOnlyAppearance = False
        txtAño.Size = New System.Drawing.Size(39, 36)
        txtAño.TabIndex = 1817
        txtAño.Tag = ""
        txtAño.ToolTipTitle = "Año del Documento"
        '
        'slueSerie
        '
        slueSerie.EditValue = ""
        slueSerie.Location = New System.Drawing.Point(456, 51)
        slueSerie.Name = "slueSerie"
        slueSerie.Properties.AccessibleName = "TEXTO"
        slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueSerie.Properties.Appearance.Options.UseFont = True
        slueSerie.Properties.AutoHeight = False
        slueSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueSerie.Properties.NullText = ""
        slueSerie.Properties.PopupView = Me.slueViewSerie
        slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueSerie.Size = New System.Drawing.Size(63, 36)
        slueSerie.TabIndex = 1820
        slueSerie.Tag = ""
        slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'memNotasInfo
        '
        memNotasInfo.Location = New System.Drawing.Point(456, 88)
        memNotasInfo.Name = "memNotasInfo"
        memNotasInfo.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memNotasInfo.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memNotasInfo.Properties.AdvancedModeOptions.Label = "Información:"
        memNotasInfo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        memNotasInfo.Properties.Appearance.Options.UseFont = True
        memNotasInfo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memNotasInfo.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        memNotasInfo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memNotasInfo.Size = New System.Drawing.Size(352, 73)
        memNotasInfo.TabIndex = 1144
        memNotasInfo.Tag = ""
        memNotasInfo.ToolTipTitle = "Información"
        '
        'dtFechaDevol
        '
        dtFechaDevol.EditValue = ""
        dtFechaDevol.EnterMoveNextControl = True
        dtFechaDevol.Location = New System.Drawing.Point(271, 51)
        dtFechaDevol.Name = "dtFechaDevol"
        dtFechaDevol.Properties.AdvancedModeOptions.Label = "Fin:"
        dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtFechaDevol.Properties.Appearance.Options.UseFont = True
        dtFechaDevol.Properties.AutoHeight = False
        dtFechaDevol.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaDevol.Properties.EditFormat.FormatString = ""
        dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaDevol.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaDevol.Properties.UseReadOnlyAppearance = False
        dtFechaDevol.Size = New System.Drawing.Size(85, 36)
        dtFechaDevol.TabIndex = 1821
        dtFechaDevol.Tag = ""
        dtFechaDevol.ToolTipTitle = "Fecha Fin"
        '
        'dtFechaMontaje
        '
        dtFechaMontaje.EditValue = ""
        dtFechaMontaje.EnterMoveNextControl = True
        dtFechaMontaje.Location = New System.Drawing.Point(85, 88)
        dtFechaMontaje.Name = "dtFechaMontaje"
        dtFechaMontaje.Properties.AdvancedModeOptions.Label = "Montaje:"
        dtFechaMontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtFechaMontaje.Properties.Appearance.Options.UseFont = True
        dtFechaMontaje.Properties.AutoHeight = False
        dtFechaMontaje.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFechaMontaje.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaMontaje.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaMontaje.Properties.DisplayFormat.FormatString = ""
        dtFechaMontaje.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaMontaje.Properties.EditFormat.FormatString = ""
        dtFechaMontaje.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaMontaje.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaMontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaMontaje.Properties.UseReadOnlyAppearance = False
        dtFechaMontaje.Size = New System.Drawing.Size(84, 36)
        dtFechaMontaje.TabIndex = 1393
        dtFechaMontaje.Tag = ""
        dtFechaMontaje.ToolTipTitle = "Fecha Montaje"
        '
        'nbInfoPendientes
        '
        nbInfoPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        nbInfoPendientes.Appearance.Options.UseFont = True
        nbInfoPendientes.Appearance.Options.UseTextOptions = True
        nbInfoPendientes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        nbInfoPendientes.ImageOptions.SvgImage = CType(resources.GetObject("nbInfoPendientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbInfoPendientes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        nbInfoPendientes.Location = New System.Drawing.Point(814, 105)
        nbInfoPendientes.Name = "nbInfoPendientes"
        nbInfoPendientes.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        nbInfoPendientes.Size = New System.Drawing.Size(135, 55)
        nbInfoPendientes.TabIndex = 2483
        nbInfoPendientes.Text = "Importe Pendiente de Cobro"
        nbInfoPendientes.Visible = False
        '
        'slueEvento
        '
        slueEvento.EditValue = " "
        slueEvento.Location = New System.Drawing.Point(0, 51)
        slueEvento.Name = "slueEvento"
        slueEvento.Properties.AdvancedModeOptions.Label = "Tipo Evento:"
        slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueEvento.Properties.Appearance.Options.UseFont = True
        slueEvento.Properties.AutoHeight = False
        slueEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueEvento.Properties.NullText = ""
        slueEvento.Properties.PopupView = Me.slueEventoView
        slueEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueEvento.Size = New System.Drawing.Size(185, 36)
        slueEvento.TabIndex = 1717
        slueEvento.Tag = ""
        slueEvento.ToolTipTitle = "Tipo de Evento"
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
        dtFecha.EditValue = ""
        dtFecha.EnterMoveNextControl = True
        dtFecha.Location = New System.Drawing.Point(616, 51)
        dtFecha.Name = "dtFecha"
        dtFecha.Properties.AdvancedModeOptions.Label = "Fecha:"
        dtFecha.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        dtFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtFecha.Properties.Appearance.Options.UseFont = True
        dtFecha.Properties.AutoHeight = False
        dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFecha.Properties.DisplayFormat.FormatString = ""
        dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFecha.Properties.EditFormat.FormatString = ""
        dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFecha.Properties.MaskSettings.Set("mask", "")
        dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFecha.Properties.UseReadOnlyAppearance = False
        dtFecha.Size = New System.Drawing.Size(84, 36)
        dtFecha.TabIndex = 1815
        dtFecha.Tag = ""
        dtFecha.ToolTipTitle = "Fecha Documento"
        '
        'memNotas
        '
        memNotas.EditValue = ""
        memNotas.Location = New System.Drawing.Point(955, 0)
        memNotas.Name = "memNotas"
        memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        memNotas.Properties.Appearance.Options.UseFont = True
        memNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memNotas.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memNotas.Size = New System.Drawing.Size(398, 161)
        memNotas.TabIndex = 1133
        memNotas.Tag = ""
        memNotas.ToolTipTitle = "Notas del Documento"
        '
        'deFDevolucion
        '
        deFDevolucion.EditValue = ""
        deFDevolucion.EnterMoveNextControl = True
        deFDevolucion.Location = New System.Drawing.Point(272, 88)
        deFDevolucion.Name = "deFDevolucion"
        deFDevolucion.Properties.AdvancedModeOptions.Label = "Devolución:"
        deFDevolucion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        deFDevolucion.Properties.Appearance.Options.UseFont = True
        deFDevolucion.Properties.AutoHeight = False
        deFDevolucion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        deFDevolucion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deFDevolucion.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deFDevolucion.Properties.DisplayFormat.FormatString = ""
        deFDevolucion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        deFDevolucion.Properties.EditFormat.FormatString = ""
        deFDevolucion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        deFDevolucion.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        deFDevolucion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        deFDevolucion.Properties.UseReadOnlyAppearance = False
        deFDevolucion.Size = New System.Drawing.Size(98, 36)
        deFDevolucion.TabIndex = 1741
        deFDevolucion.Tag = ""
        deFDevolucion.ToolTipTitle = "Fecha Devolución"
        '
        'txtIdEvento
        '
        txtIdEvento.EditValue = "0"
        txtIdEvento.Enabled = False
        txtIdEvento.EnterMoveNextControl = True
        txtIdEvento.Location = New System.Drawing.Point(371, 88)
        txtIdEvento.Name = "txtIdEvento"
        txtIdEvento.Properties.AccessibleName = "Entero"
        txtIdEvento.Properties.AdvancedModeOptions.Label = "Nº Evento:"
        txtIdEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtIdEvento.Properties.Appearance.Options.UseFont = True
        txtIdEvento.Properties.Appearance.Options.UseTextOptions = True
        txtIdEvento.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtIdEvento.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        txtIdEvento.Properties.AppearanceDisabled.Options.UseForeColor = True
        txtIdEvento.Properties.AutoHeight = False
        txtIdEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtIdEvento.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtIdEvento.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtIdEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtIdEvento.Size = New System.Drawing.Size(84, 36)
        txtIdEvento.TabIndex = 2484
        txtIdEvento.Tag = ""
        txtIdEvento.ToolTipTitle = "Versión del Presupuesto"
        '
        'memObservaciones
        '
        memObservaciones.EditValue = ""
        memObservaciones.Location = New System.Drawing.Point(0, 0)
        memObservaciones.Name = "memObservaciones"
        memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memObservaciones.Properties.AdvancedModeOptions.Label = "Evento:"
        memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        memObservaciones.Properties.Appearance.Options.UseFont = True
        memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memObservaciones.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memObservaciones.Size = New System.Drawing.Size(455, 50)
        memObservaciones.TabIndex = 1131
        memObservaciones.Tag = ""
        memObservaciones.ToolTipTitle = "Evento"
        '
        'LabelControl13
        '
        LabelControl13.AccessibleName = "COLORSKIN"
        LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl13.Appearance.Options.UseFont = True
        LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl13.Location = New System.Drawing.Point(357, 51)
        LabelControl13.Name = "LabelControl13"
        LabelControl13.Size = New System.Drawing.Size(98, 36)
        LabelControl13.TabIndex = 2489
        '
        'chkImpreso
        '
        chkImpreso.Enabled = False
        chkImpreso.Location = New System.Drawing.Point(814, 0)
        chkImpreso.Name = "chkImpreso"
        chkImpreso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkImpreso.Properties.Appearance.Options.UseFont = True
        chkImpreso.Properties.Appearance.Options.UseTextOptions = True
        chkImpreso.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkImpreso.Properties.AutoHeight = False
        chkImpreso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkImpreso.Properties.Caption = "Documento Impreso"
        chkImpreso.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkImpreso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkImpreso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkImpreso.Properties.ReadOnly = True
        chkImpreso.Size = New System.Drawing.Size(135, 29)
        chkImpreso.TabIndex = 1139
        chkImpreso.Tag = ""
        chkImpreso.ToolTipTitle = "Documento Impreso"
        chkImpreso.Visible = False
        '
        'chkEnviado
        '
        chkEnviado.Enabled = False
        chkEnviado.Location = New System.Drawing.Point(814, 35)
        chkEnviado.Name = "chkEnviado"
        chkEnviado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkEnviado.Properties.Appearance.Options.UseFont = True
        chkEnviado.Properties.Appearance.Options.UseTextOptions = True
        chkEnviado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkEnviado.Properties.AutoHeight = False
        chkEnviado.Properties.Caption = "Enviado por Email"
        chkEnviado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkEnviado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkEnviado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkEnviado.Properties.ReadOnly = True
        chkEnviado.Size = New System.Drawing.Size(135, 29)
        chkEnviado.TabIndex = 1397
        chkEnviado.Tag = ""
        chkEnviado.ToolTipTitle = "Enviado por Email"
        chkEnviado.Visible = False
        '
        'LabelControl14
        '
        LabelControl14.AccessibleName = "COLORSKIN"
        LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl14.Appearance.Options.UseFont = True
        LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl14.Location = New System.Drawing.Point(809, 0)
        LabelControl14.Name = "LabelControl14"
        LabelControl14.Size = New System.Drawing.Size(145, 160)
        LabelControl14.TabIndex = 2490
        '
        'ddOpciones
        '
        ddOpciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        ddOpciones.Appearance.Options.UseFont = True
        ddOpciones.DropDownControl = Me.PopupMenu1
        ddOpciones.ImageOptions.SvgImage = CType(resources.GetObject("ddOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ddOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ddOpciones.Location = New System.Drawing.Point(1588, 3)
        ddOpciones.Name = "ddOpciones"
        ddOpciones.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        ddOpciones.Size = New System.Drawing.Size(132, 36)
        ddOpciones.TabIndex = 2481
        ddOpciones.Text = "Opciones"
        '
        'PopupMenu1
        '
        PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.nbCambioEmpresa), New DevExpress.XtraBars.LinkPersistInfo(Me.nbDuplicarDoc), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCambiarSerie), New DevExpress.XtraBars.LinkPersistInfo(Me.nbActuNomCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAnularPendientes), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdFicha), New DevExpress.XtraBars.LinkPersistInfo(Me.nbInformes), New DevExpress.XtraBars.LinkPersistInfo(Me.nbVinculos), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdActuCondiciones), New DevExpress.XtraBars.LinkPersistInfo(Me.bbDocDeDoc)})
        PopupMenu1.Manager = Me.BarManager1
        PopupMenu1.Name = "PopupMenu1"
        '
        'nbCambioEmpresa
        '
        nbCambioEmpresa.Caption = "Cambiar de Cliente este Pedido"
        nbCambioEmpresa.Id = 25
        nbCambioEmpresa.ImageOptions.SvgImage = CType(resources.GetObject("nbCambioEmpresa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbCambioEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbCambioEmpresa.ItemAppearance.Normal.Options.UseFont = True
        nbCambioEmpresa.Name = "nbCambioEmpresa"
        '
        'cmdFicha
        '
        cmdFicha.Caption = "Abrir Ficha del Cliente"
        cmdFicha.Id = 24
        cmdFicha.ImageOptions.SvgImage = CType(resources.GetObject("cmdFicha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdFicha.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        cmdFicha.ItemAppearance.Normal.Options.UseFont = True
        cmdFicha.Name = "cmdFicha"
        '
        'nbInformes
        '
        nbInformes.Caption = "Informes y Listados de Pedidos"
        nbInformes.Id = 29
        nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        nbInformes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbInformes.ItemAppearance.Normal.Options.UseFont = True
        nbInformes.Name = "nbInformes"
        '
        'nbVinculos
        '
        nbVinculos.Caption = "Documentos Vinculados a este Pedido"
        nbVinculos.Id = 30
        nbVinculos.ImageOptions.SvgImage = CType(resources.GetObject("nbVinculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbVinculos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        nbVinculos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbVinculos.ItemAppearance.Normal.Options.UseFont = True
        nbVinculos.Name = "nbVinculos"
        '
        'cmdActuCondiciones
        '
        cmdActuCondiciones.Caption = "Actualizar Condiciones de Precio y Descuento del Cliente"
        cmdActuCondiciones.Id = 31
        cmdActuCondiciones.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuCondiciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdActuCondiciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdActuCondiciones.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        cmdActuCondiciones.ItemAppearance.Normal.Options.UseFont = True
        cmdActuCondiciones.Name = "cmdActuCondiciones"
        '
        'bbDocDeDoc
        '
        bbDocDeDoc.Caption = "Incluir Presupuestos"
        bbDocDeDoc.Id = 33
        bbDocDeDoc.ImageOptions.SvgImage = CType(resources.GetObject("bbDocDeDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        bbDocDeDoc.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        bbDocDeDoc.ItemAppearance.Normal.Options.UseFont = True
        bbDocDeDoc.Name = "bbDocDeDoc"
        '
        'BarManager1
        '
        BarManager1.DockControls.Add(Me.BarDockControl1)
        BarManager1.DockControls.Add(Me.barDockControlBottom)
        BarManager1.DockControls.Add(Me.barDockControlLeft)
        BarManager1.DockControls.Add(Me.barDockControlRight)
        BarManager1.Form = Me
        BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnCambiarSerie, Me.nbDuplicarDoc, Me.cmdFicha, Me.nbCambioEmpresa, Me.nbActuNomCliente, Me.nbInformes, Me.nbVinculos, Me.cmdActuCondiciones, Me.cmdAnularPendientes, Me.bbDocDeDoc})
        BarManager1.MaxItemId = 34
        '
        'BarDockControl1
        '
        BarDockControl1.CausesValidation = False
        BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        BarDockControl1.Location = New System.Drawing.Point(0, 0)
        BarDockControl1.Manager = Me.BarManager1
        BarDockControl1.Size = New System.Drawing.Size(1931, 0)
        '
        'barDockControlBottom
        '
        barDockControlBottom.CausesValidation = False
        barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        barDockControlBottom.Location = New System.Drawing.Point(0, 770)
        barDockControlBottom.Manager = Me.BarManager1
        barDockControlBottom.Size = New System.Drawing.Size(1931, 0)
        '
        'barDockControlLeft
        '
        barDockControlLeft.CausesValidation = False
        barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        barDockControlLeft.Manager = Me.BarManager1
        barDockControlLeft.Size = New System.Drawing.Size(0, 770)
        '
        'barDockControlRight
        '
        barDockControlRight.CausesValidation = False
        barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        barDockControlRight.Location = New System.Drawing.Point(1931, 0)
        barDockControlRight.Manager = Me.BarManager1
        barDockControlRight.Size = New System.Drawing.Size(0, 770)
        '
        'LabelControl3
        '
        LabelControl3.AccessibleName = "COLORSKIN"
        LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Appearance.Options.UseForeColor = True
        LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        LabelControl3.Location = New System.Drawing.Point(1323, 0)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(412, 160)
        LabelControl3.TabIndex = 2485
        '
        'TabDatos
        '
        TabDatos.Caption = "Datos"
        TabDatos.Controls.Add(Me.PanelDoc)
        TabDatos.ImageOptions.SvgImage = CType(resources.GetObject("TabDatos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabDatos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabDatos.Name = "TabDatos"
        TabDatos.Size = New System.Drawing.Size(1757, 183)
        '
        'PanelDoc
        '
        PanelDoc.AccessibleName = ""
        PanelDoc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelDoc.Controls.Add(Me.HtmlContentControl1)
        PanelDoc.Dock = System.Windows.Forms.DockStyle.Fill
        PanelDoc.Location = New System.Drawing.Point(0, 0)
        PanelDoc.Name = "PanelDoc"
        PanelDoc.Size = New System.Drawing.Size(1757, 183)
        PanelDoc.TabIndex = 2508
        '
        'HtmlContentControl1
        '
        HtmlContentControl1.Controls.Add(Me.PanelDatos)
        HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        HtmlContentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "<div c" &
    "lass=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<di" &
    "v class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<input name=""Panel" &
    "Datos"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "</d" &
    "iv>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        HtmlContentControl1.Location = New System.Drawing.Point(0, 0)
        HtmlContentControl1.Name = "HtmlContentControl1"
        HtmlContentControl1.Size = New System.Drawing.Size(1757, 183)
        HtmlContentControl1.TabIndex = 2589
        HtmlContentControl1.TabStop = False
        '
        'PanelDatos
        '
        PanelDatos.AccessibleName = "TRANSPARENTE"
        PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelDatos.Controls.Add(Me.txtInfoBanco)
        PanelDatos.Controls.Add(Me.slueFormaPago)
        PanelDatos.Controls.Add(Me.txtSuDocumento)
        PanelDatos.Controls.Add(Me.txtRecogida)
        PanelDatos.Controls.Add(Me.txtRealizadoPor)
        PanelDatos.Controls.Add(Me.slueTransportistaRec)
        PanelDatos.Controls.Add(Me.txtNumeroAux)
        PanelDatos.Controls.Add(Me.txtEnvio)
        PanelDatos.Controls.Add(Me.txtHora)
        PanelDatos.Controls.Add(Me.txtCif)
        PanelDatos.Controls.Add(Me.slueBancoCobro)
        PanelDatos.Controls.Add(Me.slueTransportista)
        PanelDatos.Controls.Add(Me.chkAlquiler)
        PanelDatos.Controls.Add(Me.txtCodigo)
        PanelDatos.Controls.Add(Me.txtInfoDomicilio)
        PanelDatos.Controls.Add(Me.slueDomiEnvio)
        PanelDatos.Controls.Add(Me.slueIdBanco)
        PanelDatos.Controls.Add(Me.LabelControl7)
        PanelDatos.Location = New System.Drawing.Point(11, 11)
        PanelDatos.Name = "PanelDatos"
        PanelDatos.Size = New System.Drawing.Size(1735, 158)
        PanelDatos.TabIndex = 2472
        '
        'txtInfoBanco
        '
        txtInfoBanco.EditValue = ""
        txtInfoBanco.Enabled = False
        txtInfoBanco.EnterMoveNextControl = True
        txtInfoBanco.Location = New System.Drawing.Point(0, 87)
        txtInfoBanco.Name = "txtInfoBanco"
        txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        txtInfoBanco.Properties.AccessibleName = ""
    End Sub

End Class
