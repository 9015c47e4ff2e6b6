Partial Class CustomAppointmentNota
    Inherits DevExpress.XtraEditors.XtraForm
    Implements DevExpress.Utils.Menu.IDXManagerPopupMenu

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CustomAppointmentNota))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.txtDisckJokey = New DevExpress.XtraEditors.TextEdit()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.slueCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewNombre = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtSolicitadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.txtHoraCalendario = New DevExpress.XtraEditors.TimeEdit()
        Me.txtHoraCalendarioFin = New DevExpress.XtraEditors.TimeEdit()
        Me.lblInfoTipoIvaDistinto = New DevExpress.XtraEditors.LabelControl()
        Me.chkNoche = New DevExpress.XtraEditors.CheckEdit()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.cmdWhasap1 = New DevExpress.XtraEditors.SimpleButton()
        Me.chkDia = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdWhasap2 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtTelfono1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelfono2 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdConver = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInfoEvento = New DevExpress.XtraEditors.LabelControl()
        Me.slueEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCambiarCliente = New DevExpress.XtraEditors.SimpleButton()
        Me.txtPerSonido = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.txtPerOtros = New DevExpress.XtraEditors.TextEdit()
        Me.dtFecAviso = New DevExpress.XtraEditors.DateEdit()
        Me.txtPerVideo = New DevExpress.XtraEditors.TextEdit()
        Me.txtPerIlumina = New DevExpress.XtraEditors.TextEdit()
        Me.txtPerAuxiliar = New DevExpress.XtraEditors.TextEdit()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.slueWP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueWPView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtLugar = New DevExpress.XtraEditors.TextEdit()
        Me.txtProduccion = New DevExpress.XtraEditors.MemoEdit()
        Me.slueEspacio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEspacioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtPax = New DevExpress.XtraEditors.TextEdit()
        Me.txtFotografo = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.chkCeremonia = New DevExpress.XtraEditors.CheckEdit()
        Me.slueEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        CType(Me.txtDisckJokey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSolicitadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraCalendario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHoraCalendarioFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNoche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelfono1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelfono2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.txtPerSonido.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPerOtros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPerVideo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPerIlumina.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPerAuxiliar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueWP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueWPView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProduccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEspacio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEspacioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFotografo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCeremonia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtDisckJokey
        '
        Me.txtDisckJokey.EditValue = ""
        Me.txtDisckJokey.EnterMoveNextControl = True
        Me.txtDisckJokey.Location = New System.Drawing.Point(1205, 698)
        Me.txtDisckJokey.Name = "txtDisckJokey"
        Me.txtDisckJokey.Properties.AdvancedModeOptions.Label = "DJ Principal:"
        Me.txtDisckJokey.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtDisckJokey.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtDisckJokey.Properties.AutoHeight = False
        Me.txtDisckJokey.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDisckJokey.Size = New System.Drawing.Size(95, 30)
        Me.txtDisckJokey.TabIndex = 15
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(118, 133)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        Me.dtFechaFin.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.dtFechaFin.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.ClassicNew
        Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.EditFormat.FormatString = ""
        Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.UseReadOnlyAppearance = False
        Me.dtFechaFin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaFin.Size = New System.Drawing.Size(82, 34)
        Me.dtFechaFin.TabIndex = 2
        Me.dtFechaFin.Tag = ""
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(36, 133)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        Me.dtFecha.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.dtFecha.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.ClassicNew
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFecha.Size = New System.Drawing.Size(82, 34)
        Me.dtFecha.TabIndex = 1
        Me.dtFecha.Tag = ""
        '
        'slueCliente
        '
        Me.slueCliente.EditValue = " "
        Me.slueCliente.Location = New System.Drawing.Point(1356, 134)
        Me.slueCliente.Name = "slueCliente"
        Me.slueCliente.Properties.AdvancedModeOptions.Label = "Cliente:"
        Me.slueCliente.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.slueCliente.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueCliente.Properties.AutoHeight = False
        Me.slueCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCliente.Properties.NullText = ""
        Me.slueCliente.Properties.PopupView = Me.slueViewNombre
        Me.slueCliente.Properties.ShowClearButton = False
        Me.slueCliente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCliente.Size = New System.Drawing.Size(334, 30)
        Me.slueCliente.TabIndex = 5
        '
        'slueViewNombre
        '
        Me.slueViewNombre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewNombre.Name = "slueViewNombre"
        Me.slueViewNombre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewNombre.OptionsView.ShowGroupPanel = False
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = " "
        Me.slueGrupos.Location = New System.Drawing.Point(36, 94)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.AdvancedModeOptions.Label = "ETAPA:"
        Me.slueGrupos.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.slueGrupos.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueGrupos.Properties.AutoHeight = False
        Me.slueGrupos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Properties.ShowClearButton = False
        Me.slueGrupos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupos.Size = New System.Drawing.Size(334, 39)
        Me.slueGrupos.TabIndex = 1395
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'txtSolicitadoPor
        '
        Me.txtSolicitadoPor.EditValue = ""
        Me.txtSolicitadoPor.EnterMoveNextControl = True
        Me.txtSolicitadoPor.Location = New System.Drawing.Point(1356, 270)
        Me.txtSolicitadoPor.Name = "txtSolicitadoPor"
        Me.txtSolicitadoPor.Properties.AdvancedModeOptions.Label = "Solicitado por:"
        Me.txtSolicitadoPor.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtSolicitadoPor.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtSolicitadoPor.Properties.AutoHeight = False
        Me.txtSolicitadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSolicitadoPor.Size = New System.Drawing.Size(334, 30)
        Me.txtSolicitadoPor.TabIndex = 11
        '
        'txtHoraCalendario
        '
        Me.txtHoraCalendario.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.txtHoraCalendario.Location = New System.Drawing.Point(200, 133)
        Me.txtHoraCalendario.Name = "txtHoraCalendario"
        Me.txtHoraCalendario.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraCalendario.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraCalendario.Properties.AdvancedModeOptions.Label = "H. Inicio:"
        Me.txtHoraCalendario.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtHoraCalendario.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtHoraCalendario.Properties.AutoHeight = False
        Me.txtHoraCalendario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHoraCalendario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtHoraCalendario.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHoraCalendario.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.txtHoraCalendario.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.txtHoraCalendario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraCalendario.Size = New System.Drawing.Size(85, 34)
        Me.txtHoraCalendario.TabIndex = 3
        '
        'txtHoraCalendarioFin
        '
        Me.txtHoraCalendarioFin.AllowDrop = True
        Me.txtHoraCalendarioFin.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.txtHoraCalendarioFin.Location = New System.Drawing.Point(285, 133)
        Me.txtHoraCalendarioFin.Name = "txtHoraCalendarioFin"
        Me.txtHoraCalendarioFin.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraCalendarioFin.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraCalendarioFin.Properties.AdvancedModeOptions.Label = "H. Fin:"
        Me.txtHoraCalendarioFin.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtHoraCalendarioFin.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtHoraCalendarioFin.Properties.AutoHeight = False
        Me.txtHoraCalendarioFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtHoraCalendarioFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtHoraCalendarioFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtHoraCalendarioFin.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.txtHoraCalendarioFin.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.txtHoraCalendarioFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtHoraCalendarioFin.Size = New System.Drawing.Size(85, 34)
        Me.txtHoraCalendarioFin.TabIndex = 4
        '
        'lblInfoTipoIvaDistinto
        '
        Me.lblInfoTipoIvaDistinto.Appearance.BackColor = System.Drawing.Color.Red
        Me.lblInfoTipoIvaDistinto.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblInfoTipoIvaDistinto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblInfoTipoIvaDistinto.Appearance.Options.UseBackColor = True
        Me.lblInfoTipoIvaDistinto.Appearance.Options.UseFont = True
        Me.lblInfoTipoIvaDistinto.Appearance.Options.UseForeColor = True
        Me.lblInfoTipoIvaDistinto.Appearance.Options.UseTextOptions = True
        Me.lblInfoTipoIvaDistinto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblInfoTipoIvaDistinto.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblInfoTipoIvaDistinto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoTipoIvaDistinto.ImageOptions.Alignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInfoTipoIvaDistinto.Location = New System.Drawing.Point(1331, 418)
        Me.lblInfoTipoIvaDistinto.Name = "lblInfoTipoIvaDistinto"
        Me.lblInfoTipoIvaDistinto.Size = New System.Drawing.Size(334, 13)
        Me.lblInfoTipoIvaDistinto.TabIndex = 1625
        Me.lblInfoTipoIvaDistinto.Text = "NOTA: CLIENTE CON TIPO DE IVA DISTINTO"
        Me.lblInfoTipoIvaDistinto.Visible = False
        '
        'chkNoche
        '
        Me.chkNoche.EnterMoveNextControl = True
        Me.chkNoche.Location = New System.Drawing.Point(1189, 328)
        Me.chkNoche.Name = "chkNoche"
        Me.chkNoche.Properties.Appearance.Options.UseFont = True
        Me.chkNoche.Properties.Caption = "Noche"
        Me.chkNoche.Size = New System.Drawing.Size(66, 22)
        Me.chkNoche.TabIndex = 1434
        Me.chkNoche.Tag = ""
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(36, 206)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.AdvancedModeOptions.Label = "Comercial / Usuario:"
        Me.slueUsuario.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.slueUsuario.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.ShowClearButton = False
        Me.slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueUsuario.Size = New System.Drawing.Size(334, 30)
        Me.slueUsuario.TabIndex = 7
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'cmdWhasap1
        '
        Me.cmdWhasap1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdWhasap1.ImageOptions.Image = CType(resources.GetObject("cmdWhasap1.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdWhasap1.Location = New System.Drawing.Point(1465, 336)
        Me.cmdWhasap1.Name = "cmdWhasap1"
        Me.cmdWhasap1.Size = New System.Drawing.Size(22, 22)
        Me.cmdWhasap1.TabIndex = 1626
        Me.cmdWhasap1.Visible = False
        '
        'chkDia
        '
        Me.chkDia.EnterMoveNextControl = True
        Me.chkDia.Location = New System.Drawing.Point(1132, 328)
        Me.chkDia.Name = "chkDia"
        Me.chkDia.Properties.Appearance.Options.UseFont = True
        Me.chkDia.Properties.Caption = "Día"
        Me.chkDia.Size = New System.Drawing.Size(51, 22)
        Me.chkDia.TabIndex = 1433
        Me.chkDia.Tag = ""
        '
        'cmdWhasap2
        '
        Me.cmdWhasap2.ImageOptions.Image = CType(resources.GetObject("cmdWhasap2.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdWhasap2.Location = New System.Drawing.Point(1601, 336)
        Me.cmdWhasap2.Name = "cmdWhasap2"
        Me.cmdWhasap2.Size = New System.Drawing.Size(22, 22)
        Me.cmdWhasap2.TabIndex = 1627
        Me.cmdWhasap2.Visible = False
        '
        'txtInfoDomicilio
        '
        Me.txtInfoDomicilio.EditValue = ""
        Me.txtInfoDomicilio.EnterMoveNextControl = True
        Me.txtInfoDomicilio.Location = New System.Drawing.Point(1356, 172)
        Me.txtInfoDomicilio.Name = "txtInfoDomicilio"
        Me.txtInfoDomicilio.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoDomicilio.Properties.AccessibleName = ""
        Me.txtInfoDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio / Concejalía:"
        Me.txtInfoDomicilio.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtInfoDomicilio.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtInfoDomicilio.Properties.AutoHeight = False
        Me.txtInfoDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(309, 30)
        Me.txtInfoDomicilio.TabIndex = 1710
        Me.txtInfoDomicilio.Tag = ""
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(1465, 465)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueDomiEnvio.Size = New System.Drawing.Size(36, 30)
        Me.slueDomiEnvio.TabIndex = 1709
        Me.slueDomiEnvio.Tag = ""
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        '
        'slueViewDomicilio
        '
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        '
        'txtTelfono1
        '
        Me.txtTelfono1.EditValue = ""
        Me.txtTelfono1.EnterMoveNextControl = True
        Me.txtTelfono1.Location = New System.Drawing.Point(1356, 332)
        Me.txtTelfono1.Name = "txtTelfono1"
        Me.txtTelfono1.Properties.AdvancedModeOptions.Label = "Teléfono 1:"
        Me.txtTelfono1.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtTelfono1.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtTelfono1.Properties.AutoHeight = False
        Me.txtTelfono1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTelfono1.Size = New System.Drawing.Size(136, 30)
        Me.txtTelfono1.TabIndex = 13
        '
        'txtTelfono2
        '
        Me.txtTelfono2.EditValue = ""
        Me.txtTelfono2.EnterMoveNextControl = True
        Me.txtTelfono2.Location = New System.Drawing.Point(1492, 332)
        Me.txtTelfono2.Name = "txtTelfono2"
        Me.txtTelfono2.Properties.AdvancedModeOptions.Label = "Teléfono 2"
        Me.txtTelfono2.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtTelfono2.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtTelfono2.Properties.AutoHeight = False
        Me.txtTelfono2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTelfono2.Size = New System.Drawing.Size(136, 30)
        Me.txtTelfono2.TabIndex = 14
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.cmdConver)
        Me.PanelControl2.Controls.Add(Me.lblInfoEvento)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(762, 64)
        Me.PanelControl2.TabIndex = 1820
        '
        'cmdConver
        '
        Me.cmdConver.ImageOptions.SvgImage = CType(resources.GetObject("cmdConver.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdConver.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdConver.Location = New System.Drawing.Point(618, 19)
        Me.cmdConver.Name = "cmdConver"
        Me.cmdConver.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdConver.Size = New System.Drawing.Size(107, 30)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem1.Text = "Cambiar Cliente"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdConver.SuperTip = SuperToolTip1
        Me.cmdConver.TabIndex = 1794
        Me.cmdConver.Text = "Conversaciones"
        '
        'lblInfoEvento
        '
        Me.lblInfoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblInfoEvento.Appearance.Options.UseFont = True
        Me.lblInfoEvento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoEvento.Location = New System.Drawing.Point(36, 12)
        Me.lblInfoEvento.Name = "lblInfoEvento"
        Me.lblInfoEvento.Size = New System.Drawing.Size(554, 36)
        Me.lblInfoEvento.TabIndex = 1793
        Me.lblInfoEvento.Text = "..."
        '
        'slueEventoView
        '
        Me.slueEventoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoView.Name = "slueEventoView"
        Me.slueEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoView.OptionsView.ShowGroupPanel = False
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdAceptar)
        Me.PanelControl1.Controls.Add(Me.cmdCambiarCliente)
        Me.PanelControl1.Controls.Add(Me.txtPerSonido)
        Me.PanelControl1.Controls.Add(Me.LabelControl29)
        Me.PanelControl1.Controls.Add(Me.txtPerOtros)
        Me.PanelControl1.Controls.Add(Me.dtFecAviso)
        Me.PanelControl1.Controls.Add(Me.txtPerVideo)
        Me.PanelControl1.Controls.Add(Me.txtPerIlumina)
        Me.PanelControl1.Controls.Add(Me.txtPerAuxiliar)
        Me.PanelControl1.Controls.Add(Me.txtNombre)
        Me.PanelControl1.Controls.Add(Me.picFoto)
        Me.PanelControl1.Controls.Add(Me.memObservaciones)
        Me.PanelControl1.Controls.Add(Me.slueWP)
        Me.PanelControl1.Controls.Add(Me.txtLugar)
        Me.PanelControl1.Controls.Add(Me.txtProduccion)
        Me.PanelControl1.Controls.Add(Me.slueEspacio)
        Me.PanelControl1.Controls.Add(Me.txtPax)
        Me.PanelControl1.Controls.Add(Me.txtFotografo)
        Me.PanelControl1.Controls.Add(Me.txtEmail)
        Me.PanelControl1.Controls.Add(Me.chkCeremonia)
        Me.PanelControl1.Controls.Add(Me.slueEvento)
        Me.PanelControl1.Controls.Add(Me.txtDisckJokey)
        Me.PanelControl1.Controls.Add(Me.txtSolicitadoPor)
        Me.PanelControl1.Controls.Add(Me.dtFechaFin)
        Me.PanelControl1.Controls.Add(Me.dtFecha)
        Me.PanelControl1.Controls.Add(Me.slueCliente)
        Me.PanelControl1.Controls.Add(Me.slueGrupos)
        Me.PanelControl1.Controls.Add(Me.txtHoraCalendario)
        Me.PanelControl1.Controls.Add(Me.txtHoraCalendarioFin)
        Me.PanelControl1.Controls.Add(Me.lblInfoTipoIvaDistinto)
        Me.PanelControl1.Controls.Add(Me.chkNoche)
        Me.PanelControl1.Controls.Add(Me.slueUsuario)
        Me.PanelControl1.Controls.Add(Me.cmdWhasap1)
        Me.PanelControl1.Controls.Add(Me.chkDia)
        Me.PanelControl1.Controls.Add(Me.cmdWhasap2)
        Me.PanelControl1.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelControl1.Controls.Add(Me.slueDomiEnvio)
        Me.PanelControl1.Controls.Add(Me.txtTelfono1)
        Me.PanelControl1.Controls.Add(Me.txtTelfono2)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(762, 359)
        Me.PanelControl1.TabIndex = 1821
        '
        'cmdAceptar
        '
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(618, 292)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptar.Size = New System.Drawing.Size(107, 30)
        ToolTipTitleItem2.Text = "Acción:"
        ToolTipItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem2.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem2.Text = "Cambiar Cliente"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdAceptar.SuperTip = SuperToolTip2
        Me.cmdAceptar.TabIndex = 1795
        Me.cmdAceptar.Text = "Aceptar"
        '
        'cmdCambiarCliente
        '
        Me.cmdCambiarCliente.ImageOptions.SvgImage = CType(resources.GetObject("cmdCambiarCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCambiarCliente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCambiarCliente.Location = New System.Drawing.Point(1390, 456)
        Me.cmdCambiarCliente.Name = "cmdCambiarCliente"
        Me.cmdCambiarCliente.Size = New System.Drawing.Size(22, 30)
        ToolTipTitleItem3.Text = "Acción:"
        ToolTipItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem3.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipItem3.Text = "Cambiar Cliente"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmdCambiarCliente.SuperTip = SuperToolTip3
        Me.cmdCambiarCliente.TabIndex = 1726
        Me.cmdCambiarCliente.Visible = False
        '
        'txtPerSonido
        '
        Me.txtPerSonido.EditValue = ""
        Me.txtPerSonido.EnterMoveNextControl = True
        Me.txtPerSonido.Location = New System.Drawing.Point(1132, 434)
        Me.txtPerSonido.Name = "txtPerSonido"
        Me.txtPerSonido.Properties.AccessibleName = "Entero"
        Me.txtPerSonido.Properties.AdvancedModeOptions.Label = "Sonido:"
        Me.txtPerSonido.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtPerSonido.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPerSonido.Properties.AutoHeight = False
        Me.txtPerSonido.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPerSonido.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPerSonido.Properties.MaskSettings.Set("mask", "d")
        Me.txtPerSonido.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPerSonido.Size = New System.Drawing.Size(51, 30)
        Me.txtPerSonido.TabIndex = 1718
        Me.txtPerSonido.Tag = ""
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl29.LineLocation = DevExpress.XtraEditors.LineLocation.Center
        Me.LabelControl29.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.LabelControl29.Location = New System.Drawing.Point(1132, 411)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(123, 20)
        Me.LabelControl29.TabIndex = 1725
        Me.LabelControl29.Text = "Personal Necesario:"
        '
        'txtPerOtros
        '
        Me.txtPerOtros.EditValue = ""
        Me.txtPerOtros.EnterMoveNextControl = True
        Me.txtPerOtros.Location = New System.Drawing.Point(1246, 465)
        Me.txtPerOtros.Name = "txtPerOtros"
        Me.txtPerOtros.Properties.AccessibleName = "Entero"
        Me.txtPerOtros.Properties.AdvancedModeOptions.Label = "Otros:"
        Me.txtPerOtros.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtPerOtros.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPerOtros.Properties.AutoHeight = False
        Me.txtPerOtros.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPerOtros.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPerOtros.Properties.MaskSettings.Set("mask", "d")
        Me.txtPerOtros.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPerOtros.Size = New System.Drawing.Size(51, 30)
        Me.txtPerOtros.TabIndex = 1722
        Me.txtPerOtros.Tag = ""
        '
        'dtFecAviso
        '
        Me.dtFecAviso.EditValue = ""
        Me.dtFecAviso.EnterMoveNextControl = True
        Me.dtFecAviso.Location = New System.Drawing.Point(1132, 366)
        Me.dtFecAviso.Name = "dtFecAviso"
        Me.dtFecAviso.Properties.AdvancedModeOptions.Label = "Avisar día:"
        Me.dtFecAviso.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.dtFecAviso.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dtFecAviso.Properties.AutoHeight = False
        Me.dtFecAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecAviso.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.ClassicNew
        Me.dtFecAviso.Properties.DisplayFormat.FormatString = ""
        Me.dtFecAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecAviso.Properties.EditFormat.FormatString = ""
        Me.dtFecAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecAviso.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecAviso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecAviso.Properties.UseReadOnlyAppearance = False
        Me.dtFecAviso.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFecAviso.Size = New System.Drawing.Size(82, 34)
        Me.dtFecAviso.TabIndex = 1723
        Me.dtFecAviso.Tag = ""
        '
        'txtPerVideo
        '
        Me.txtPerVideo.EditValue = ""
        Me.txtPerVideo.EnterMoveNextControl = True
        Me.txtPerVideo.Location = New System.Drawing.Point(1132, 465)
        Me.txtPerVideo.Name = "txtPerVideo"
        Me.txtPerVideo.Properties.AccessibleName = "Entero"
        Me.txtPerVideo.Properties.AdvancedModeOptions.Label = "Video:"
        Me.txtPerVideo.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtPerVideo.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPerVideo.Properties.AutoHeight = False
        Me.txtPerVideo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPerVideo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPerVideo.Properties.MaskSettings.Set("mask", "d")
        Me.txtPerVideo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPerVideo.Size = New System.Drawing.Size(51, 30)
        Me.txtPerVideo.TabIndex = 1720
        Me.txtPerVideo.Tag = ""
        '
        'txtPerIlumina
        '
        Me.txtPerIlumina.EditValue = ""
        Me.txtPerIlumina.EnterMoveNextControl = True
        Me.txtPerIlumina.Location = New System.Drawing.Point(1189, 434)
        Me.txtPerIlumina.Name = "txtPerIlumina"
        Me.txtPerIlumina.Properties.AccessibleName = "Entero"
        Me.txtPerIlumina.Properties.AdvancedModeOptions.Label = "Iluminación:"
        Me.txtPerIlumina.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtPerIlumina.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPerIlumina.Properties.AutoHeight = False
        Me.txtPerIlumina.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPerIlumina.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPerIlumina.Properties.MaskSettings.Set("mask", "d")
        Me.txtPerIlumina.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPerIlumina.Size = New System.Drawing.Size(66, 30)
        Me.txtPerIlumina.TabIndex = 1719
        Me.txtPerIlumina.Tag = ""
        '
        'txtPerAuxiliar
        '
        Me.txtPerAuxiliar.EditValue = ""
        Me.txtPerAuxiliar.EnterMoveNextControl = True
        Me.txtPerAuxiliar.Location = New System.Drawing.Point(1189, 465)
        Me.txtPerAuxiliar.Name = "txtPerAuxiliar"
        Me.txtPerAuxiliar.Properties.AccessibleName = "Entero"
        Me.txtPerAuxiliar.Properties.AdvancedModeOptions.Label = "Auxiliar:"
        Me.txtPerAuxiliar.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtPerAuxiliar.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPerAuxiliar.Properties.AutoHeight = False
        Me.txtPerAuxiliar.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPerAuxiliar.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPerAuxiliar.Properties.MaskSettings.Set("mask", "d")
        Me.txtPerAuxiliar.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPerAuxiliar.Size = New System.Drawing.Size(51, 30)
        Me.txtPerAuxiliar.TabIndex = 1721
        Me.txtPerAuxiliar.Tag = ""
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.Location = New System.Drawing.Point(36, 167)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "EVENTO:"
        Me.txtNombre.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtNombre.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(334, 39)
        Me.txtNombre.TabIndex = 6
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.EditValue = resources.GetObject("picFoto.EditValue")
        Me.picFoto.Location = New System.Drawing.Point(1116, 208)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picFoto.Properties.InitialImageOptions.Image = CType(resources.GetObject("picFoto.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picFoto.Size = New System.Drawing.Size(212, 114)
        Me.picFoto.TabIndex = 1444
        Me.picFoto.Tag = "imgFoto"
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(391, 94)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.memObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(334, 172)
        Me.memObservaciones.TabIndex = 1715
        Me.memObservaciones.Tag = "memNotas"
        Me.memObservaciones.ToolTipTitle = "Notas del Documento"
        '
        'slueWP
        '
        Me.slueWP.EditValue = " "
        Me.slueWP.Location = New System.Drawing.Point(1205, 667)
        Me.slueWP.Name = "slueWP"
        Me.slueWP.Properties.AdvancedModeOptions.Label = "Wedding Planner:"
        Me.slueWP.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.slueWP.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueWP.Properties.AutoHeight = False
        Me.slueWP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueWP.Properties.NullText = ""
        Me.slueWP.Properties.PopupView = Me.slueWPView
        Me.slueWP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueWP.Size = New System.Drawing.Size(347, 30)
        Me.slueWP.TabIndex = 1717
        '
        'slueWPView
        '
        Me.slueWPView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueWPView.Name = "slueWPView"
        Me.slueWPView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueWPView.OptionsView.ShowGroupPanel = False
        '
        'txtLugar
        '
        Me.txtLugar.Location = New System.Drawing.Point(1356, 208)
        Me.txtLugar.Name = "txtLugar"
        Me.txtLugar.Properties.AdvancedModeOptions.Label = "Lugar del Evento:"
        Me.txtLugar.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtLugar.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtLugar.Properties.AutoHeight = False
        Me.txtLugar.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Size = New System.Drawing.Size(334, 30)
        Me.txtLugar.TabIndex = 9
        '
        'txtProduccion
        '
        Me.txtProduccion.EditValue = ""
        Me.txtProduccion.Location = New System.Drawing.Point(1205, 512)
        Me.txtProduccion.Name = "txtProduccion"
        Me.txtProduccion.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProduccion.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProduccion.Properties.AdvancedModeOptions.Label = "Producción:"
        Me.txtProduccion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtProduccion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtProduccion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProduccion.Size = New System.Drawing.Size(348, 154)
        Me.txtProduccion.TabIndex = 1716
        Me.txtProduccion.Tag = "memNotas"
        Me.txtProduccion.ToolTipTitle = "Notas del Documento"
        '
        'slueEspacio
        '
        Me.slueEspacio.EditValue = " "
        Me.slueEspacio.Location = New System.Drawing.Point(1356, 239)
        Me.slueEspacio.Name = "slueEspacio"
        Me.slueEspacio.Properties.AdvancedModeOptions.Label = "Espacio:"
        Me.slueEspacio.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.slueEspacio.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueEspacio.Properties.AutoHeight = False
        Me.slueEspacio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEspacio.Properties.NullText = ""
        Me.slueEspacio.Properties.PopupView = Me.slueEspacioView
        Me.slueEspacio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEspacio.Size = New System.Drawing.Size(334, 30)
        Me.slueEspacio.TabIndex = 10
        '
        'slueEspacioView
        '
        Me.slueEspacioView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEspacioView.Name = "slueEspacioView"
        Me.slueEspacioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEspacioView.OptionsView.ShowGroupPanel = False
        '
        'txtPax
        '
        Me.txtPax.EditValue = ""
        Me.txtPax.EnterMoveNextControl = True
        Me.txtPax.Location = New System.Drawing.Point(1395, 698)
        Me.txtPax.Name = "txtPax"
        Me.txtPax.Properties.AccessibleName = "Entero"
        Me.txtPax.Properties.AdvancedModeOptions.Label = "PAX"
        Me.txtPax.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtPax.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtPax.Properties.AutoHeight = False
        Me.txtPax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPax.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPax.Properties.MaskSettings.Set("mask", "d")
        Me.txtPax.Size = New System.Drawing.Size(44, 30)
        Me.txtPax.TabIndex = 17
        Me.txtPax.Tag = ""
        '
        'txtFotografo
        '
        Me.txtFotografo.EditValue = ""
        Me.txtFotografo.EnterMoveNextControl = True
        Me.txtFotografo.Location = New System.Drawing.Point(1300, 698)
        Me.txtFotografo.Name = "txtFotografo"
        Me.txtFotografo.Properties.AdvancedModeOptions.Label = "DJ Provisional"
        Me.txtFotografo.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtFotografo.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtFotografo.Properties.AutoHeight = False
        Me.txtFotografo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFotografo.Size = New System.Drawing.Size(95, 30)
        Me.txtFotografo.TabIndex = 16
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(1356, 301)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.txtEmail.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(334, 30)
        Me.txtEmail.TabIndex = 12
        '
        'chkCeremonia
        '
        Me.chkCeremonia.EnterMoveNextControl = True
        Me.chkCeremonia.Location = New System.Drawing.Point(1445, 702)
        Me.chkCeremonia.Name = "chkCeremonia"
        Me.chkCeremonia.Properties.Appearance.Options.UseFont = True
        Me.chkCeremonia.Properties.Caption = "Ceremonia"
        Me.chkCeremonia.Size = New System.Drawing.Size(88, 22)
        Me.chkCeremonia.TabIndex = 18
        Me.chkCeremonia.Tag = ""
        '
        'slueEvento
        '
        Me.slueEvento.EditValue = " "
        Me.slueEvento.Location = New System.Drawing.Point(36, 236)
        Me.slueEvento.Name = "slueEvento"
        Me.slueEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento:"
        Me.slueEvento.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.slueEvento.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueEvento.Properties.AutoHeight = False
        Me.slueEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEvento.Properties.NullText = ""
        Me.slueEvento.Properties.PopupView = Me.slueEventoView
        Me.slueEvento.Properties.ShowClearButton = False
        Me.slueEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEvento.Size = New System.Drawing.Size(334, 30)
        Me.slueEvento.TabIndex = 8
        '
        'CustomAppointmentNota
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 359)
        Me.Controls.Add(Me.PanelControl2)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CustomAppointmentNota"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Notas"
        CType(Me.txtDisckJokey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewNombre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSolicitadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraCalendario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHoraCalendarioFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelfono1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelfono2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.slueEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.txtPerSonido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPerOtros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPerVideo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPerIlumina.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPerAuxiliar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueWP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueWPView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProduccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEspacio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEspacioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFotografo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCeremonia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
