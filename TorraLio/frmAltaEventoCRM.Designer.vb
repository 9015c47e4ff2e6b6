Partial Class frmAltaEventoCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAltaEventoCRM))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelEvento = New DevExpress.XtraEditors.PanelControl()
        Me.cmdGuardarAbrir = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNumEvento = New DevExpress.XtraEditors.TextEdit()
        Me.slueTipoEvento = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueTipoEventoView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.slueEtapa = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEtapaView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaInicio = New DevExpress.XtraEditors.DateEdit()
        Me.txtNombreEvento = New DevExpress.XtraEditors.TextEdit()
        Me.cmdGuardar = New DevExpress.XtraEditors.SimpleButton()
        Me.lblColorTipoEvento = New DevExpress.XtraEditors.LabelControl()
        Me.lblColorEtapa = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.HtmlContentControl5 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelOtrosDatos = New DevExpress.XtraEditors.PanelControl()
        Me.PanelNotasProd = New DevExpress.XtraEditors.PanelControl()
        Me.memNotasProduccion = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelOrigen = New DevExpress.XtraEditors.PanelControl()
        Me.slueOrigen = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueOrigenView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelDomi = New DevExpress.XtraEditors.PanelControl()
        Me.slueDomiEnvio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewDomicilio = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.txtInfoDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.PanelCodSer = New DevExpress.XtraEditors.PanelControl()
        Me.txtCodServicio = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelPax = New DevExpress.XtraEditors.PanelControl()
        Me.txtPax = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelCeremonia = New DevExpress.XtraEditors.PanelControl()
        Me.chkCeremonia = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelDJProv = New DevExpress.XtraEditors.PanelControl()
        Me.txtDJProvi = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelDJPrin = New DevExpress.XtraEditors.PanelControl()
        Me.txtDisckJokey = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelWP = New DevExpress.XtraEditors.PanelControl()
        Me.slueWP = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueWPView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelNoche = New DevExpress.XtraEditors.PanelControl()
        Me.chkNoche = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelDia = New DevExpress.XtraEditors.PanelControl()
        Me.chkDia = New DevExpress.XtraEditors.CheckEdit()
        Me.HtmlContentControl2 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelCliente = New DevExpress.XtraEditors.PanelControl()
        Me.txtImportePropuesto = New DevExpress.XtraEditors.TextEdit()
        Me.RadioGroup1 = New DevExpress.XtraEditors.RadioGroup()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.dtFecAviso = New DevExpress.XtraEditors.DateEdit()
        Me.slueCliente = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueClienteView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtPorComision = New DevExpress.XtraEditors.TextEdit()
        Me.slueUsuario = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueUsuarioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtFechaProxAviso = New DevExpress.XtraEditors.DateEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.cmdWhasap1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdWhasap2 = New DevExpress.XtraEditors.SimpleButton()
        Me.dtFechaUltAviso = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.txtSolicitadoPor = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelfono1 = New DevExpress.XtraEditors.TextEdit()
        Me.txtTelfono2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.HtmlContentControl3 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelLocaliza = New DevExpress.XtraEditors.PanelControl()
        Me.txtNotasEspacio = New DevExpress.XtraEditors.MemoEdit()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.txtLugar = New DevExpress.XtraEditors.MemoEdit()
        Me.slueEspacio = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueEspacioView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.HtmlContentControl4 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelObserva = New DevExpress.XtraEditors.PanelControl()
        Me.MemAnotaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.memObservaciones = New DevExpress.XtraEditors.MemoEdit()
        Me.PanelMAIN = New DevExpress.XtraEditors.PanelControl()
        Me.svgImages = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdEditar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdIncid = New DevExpress.XtraBars.Navigation.NavButton()
        Me.PanelBackOffice = New DevExpress.XtraEditors.PanelControl()
        Me.slueBackOffice = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueBackOfficeView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.PanelEvento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEvento.SuspendLayout()
        CType(Me.lblNumEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueTipoEventoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEtapaView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl5.SuspendLayout()
        CType(Me.PanelOtrosDatos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOtrosDatos.SuspendLayout()
        CType(Me.PanelNotasProd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNotasProd.SuspendLayout()
        CType(Me.memNotasProduccion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelOrigen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelOrigen.SuspendLayout()
        CType(Me.slueOrigen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueOrigenView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDomi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDomi.SuspendLayout()
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelCodSer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCodSer.SuspendLayout()
        CType(Me.txtCodServicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelPax, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPax.SuspendLayout()
        CType(Me.txtPax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelCeremonia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCeremonia.SuspendLayout()
        CType(Me.chkCeremonia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDJProv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDJProv.SuspendLayout()
        CType(Me.txtDJProvi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDJPrin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDJPrin.SuspendLayout()
        CType(Me.txtDisckJokey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelWP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelWP.SuspendLayout()
        CType(Me.slueWP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueWPView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelNoche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelNoche.SuspendLayout()
        CType(Me.chkNoche.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelDia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDia.SuspendLayout()
        CType(Me.chkDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl2.SuspendLayout()
        CType(Me.PanelCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelCliente.SuspendLayout()
        CType(Me.txtImportePropuesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueClienteView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPorComision.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaProxAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaProxAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaUltAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaUltAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSolicitadoPor.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelfono1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTelfono2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl3.SuspendLayout()
        CType(Me.PanelLocaliza, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelLocaliza.SuspendLayout()
        CType(Me.txtNotasEspacio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEspacio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueEspacioView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HtmlContentControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl4.SuspendLayout()
        CType(Me.PanelObserva, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelObserva.SuspendLayout()
        CType(Me.MemAnotaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMAIN.SuspendLayout()
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBackOffice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBackOffice.SuspendLayout()
        CType(Me.slueBackOffice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueBackOfficeView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.PanelEvento)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = resources.GetString("HtmlContentControl1.HtmlTemplate.Template")
        Me.HtmlContentControl1.Location = New System.Drawing.Point(15, 15)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(381, 236)
        Me.HtmlContentControl1.TabIndex = 2503
        '
        'PanelEvento
        '
        Me.PanelEvento.AccessibleName = "TRASPARENTE"
        Me.PanelEvento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEvento.Controls.Add(Me.cmdGuardarAbrir)
        Me.PanelEvento.Controls.Add(Me.lblNumEvento)
        Me.PanelEvento.Controls.Add(Me.slueTipoEvento)
        Me.PanelEvento.Controls.Add(Me.slueEtapa)
        Me.PanelEvento.Controls.Add(Me.dtFechaInicio)
        Me.PanelEvento.Controls.Add(Me.txtNombreEvento)
        Me.PanelEvento.Controls.Add(Me.cmdGuardar)
        Me.PanelEvento.Controls.Add(Me.lblColorTipoEvento)
        Me.PanelEvento.Controls.Add(Me.lblColorEtapa)
        Me.PanelEvento.Controls.Add(Me.dtFechaFin)
        Me.PanelEvento.Location = New System.Drawing.Point(11, 30)
        Me.PanelEvento.Name = "PanelEvento"
        Me.PanelEvento.Size = New System.Drawing.Size(359, 195)
        Me.PanelEvento.TabIndex = 2470
        '
        'cmdGuardarAbrir
        '
        Me.cmdGuardarAbrir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardarAbrir.Appearance.Options.UseFont = True
        Me.cmdGuardarAbrir.Appearance.Options.UseTextOptions = True
        Me.cmdGuardarAbrir.Appearance.TextOptions.WordWrap = CType(2, DevExpress.Utils.WordWrap)
        Me.cmdGuardarAbrir.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardarAbrir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardarAbrir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardarAbrir.Location = New System.Drawing.Point(268, 159)
        Me.cmdGuardarAbrir.Name = "cmdGuardarAbrir"
        Me.cmdGuardarAbrir.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGuardarAbrir.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGuardarAbrir.Size = New System.Drawing.Size(91, 36)
        Me.cmdGuardarAbrir.TabIndex = 2481
        Me.cmdGuardarAbrir.Text = "Abrir"
        '
        'lblNumEvento
        '
        Me.lblNumEvento.EditValue = ""
        Me.lblNumEvento.Enabled = False
        Me.lblNumEvento.EnterMoveNextControl = True
        Me.lblNumEvento.Location = New System.Drawing.Point(0, 0)
        Me.lblNumEvento.Name = "lblNumEvento"
        Me.lblNumEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblNumEvento.Properties.Appearance.Options.UseFont = True
        Me.lblNumEvento.Properties.AutoHeight = False
        Me.lblNumEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNumEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.lblNumEvento.Size = New System.Drawing.Size(359, 22)
        Me.lblNumEvento.TabIndex = 2480
        '
        'slueTipoEvento
        '
        Me.slueTipoEvento.EditValue = " "
        Me.slueTipoEvento.Location = New System.Drawing.Point(0, 22)
        Me.slueTipoEvento.Name = "slueTipoEvento"
        Me.slueTipoEvento.Properties.AdvancedModeOptions.Label = "Tipo de Evento:"
        Me.slueTipoEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTipoEvento.Properties.Appearance.Options.UseFont = True
        Me.slueTipoEvento.Properties.AutoHeight = False
        Me.slueTipoEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoEvento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueTipoEvento.Properties.NullText = ""
        Me.slueTipoEvento.Properties.PopupView = Me.slueTipoEventoView
        Me.slueTipoEvento.Properties.ShowClearButton = False
        Me.slueTipoEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoEvento.Size = New System.Drawing.Size(359, 42)
        Me.slueTipoEvento.TabIndex = 8
        '
        'slueTipoEventoView
        '
        Me.slueTipoEventoView.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.slueTipoEventoView.Name = "slueTipoEventoView"
        Me.slueTipoEventoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueTipoEventoView.OptionsView.ShowGroupPanel = False
        '
        'slueEtapa
        '
        Me.slueEtapa.EditValue = " "
        Me.slueEtapa.Location = New System.Drawing.Point(0, 69)
        Me.slueEtapa.Name = "slueEtapa"
        Me.slueEtapa.Properties.AdvancedModeOptions.Label = "Etapa:"
        Me.slueEtapa.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueEtapa.Properties.Appearance.Options.UseFont = True
        Me.slueEtapa.Properties.AutoHeight = False
        Me.slueEtapa.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEtapa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueEtapa.Properties.NullText = ""
        Me.slueEtapa.Properties.PopupView = Me.slueEtapaView
        Me.slueEtapa.Properties.ShowClearButton = False
        Me.slueEtapa.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEtapa.Size = New System.Drawing.Size(359, 42)
        Me.slueEtapa.TabIndex = 0
        '
        'slueEtapaView
        '
        Me.slueEtapaView.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.slueEtapaView.Name = "slueEtapaView"
        Me.slueEtapaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaView.OptionsView.ShowGroupPanel = False
        '
        'dtFechaInicio
        '
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(0, 159)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.AutoHeight = False
        Me.dtFechaInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFechaInicio.Properties.CalendarView = CType(5, DevExpress.XtraEditors.Repository.CalendarView)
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
        '
        'txtNombreEvento
        '
        Me.txtNombreEvento.EditValue = ""
        Me.txtNombreEvento.Location = New System.Drawing.Point(0, 116)
        Me.txtNombreEvento.Name = "txtNombreEvento"
        Me.txtNombreEvento.Properties.AdvancedModeOptions.Label = "Nombre del Evento:"
        Me.txtNombreEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreEvento.Properties.Appearance.Options.UseFont = True
        Me.txtNombreEvento.Properties.AutoHeight = False
        Me.txtNombreEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreEvento.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreEvento.Size = New System.Drawing.Size(359, 42)
        Me.txtNombreEvento.TabIndex = 5
        '
        'cmdGuardar
        '
        Me.cmdGuardar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdGuardar.Appearance.Options.UseFont = True
        Me.cmdGuardar.Appearance.Options.UseTextOptions = True
        Me.cmdGuardar.Appearance.TextOptions.WordWrap = CType(2, DevExpress.Utils.WordWrap)
        Me.cmdGuardar.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardar.Location = New System.Drawing.Point(166, 159)
        Me.cmdGuardar.Name = "cmdGuardar"
        Me.cmdGuardar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGuardar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGuardar.Size = New System.Drawing.Size(101, 36)
        Me.cmdGuardar.TabIndex = 2458
        Me.cmdGuardar.Text = "Guardar"
        '
        'lblColorTipoEvento
        '
        Me.lblColorTipoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblColorTipoEvento.Appearance.Options.UseFont = True
        Me.lblColorTipoEvento.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblColorTipoEvento.Location = New System.Drawing.Point(0, 64)
        Me.lblColorTipoEvento.Name = "lblColorTipoEvento"
        Me.lblColorTipoEvento.Size = New System.Drawing.Size(359, 5)
        Me.lblColorTipoEvento.TabIndex = 2479
        '
        'lblColorEtapa
        '
        Me.lblColorEtapa.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblColorEtapa.Appearance.Options.UseFont = True
        Me.lblColorEtapa.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblColorEtapa.Location = New System.Drawing.Point(0, 111)
        Me.lblColorEtapa.Name = "lblColorEtapa"
        Me.lblColorEtapa.Size = New System.Drawing.Size(359, 5)
        Me.lblColorEtapa.TabIndex = 2455
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(83, 159)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFechaFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaFin.Properties.Appearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFechaFin.Properties.CalendarView = CType(5, DevExpress.XtraEditors.Repository.CalendarView)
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
        '
        'HtmlContentControl5
        '
        Me.HtmlContentControl5.Controls.Add(Me.PanelOtrosDatos)
        Me.HtmlContentControl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl5.HtmlTemplate.Styles = resources.GetString("HtmlContentControl5.HtmlTemplate.Styles")
        Me.HtmlContentControl5.HtmlTemplate.Template = resources.GetString("HtmlContentControl5.HtmlTemplate.Template")
        Me.HtmlContentControl5.Location = New System.Drawing.Point(815, 15)
        Me.HtmlContentControl5.Name = "HtmlContentControl5"
        Me.HtmlContentControl5.Size = New System.Drawing.Size(381, 704)
        Me.HtmlContentControl5.TabIndex = 2507
        '
        'PanelOtrosDatos
        '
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
        '
        'PanelNotasProd
        '
        Me.PanelNotasProd.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelNotasProd.Controls.Add(Me.memNotasProduccion)
        Me.PanelNotasProd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelNotasProd.Location = New System.Drawing.Point(0, 445)
        Me.PanelNotasProd.Name = "PanelNotasProd"
        Me.PanelNotasProd.Size = New System.Drawing.Size(359, 217)
        Me.PanelNotasProd.TabIndex = 2506
        Me.PanelNotasProd.Visible = False
        '
        'memNotasProduccion
        '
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
        '
        'PanelOrigen
        '
        Me.PanelOrigen.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelOrigen.Controls.Add(Me.slueOrigen)
        Me.PanelOrigen.Controls.Add(Me.LabelControl18)
        Me.PanelOrigen.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelOrigen.Location = New System.Drawing.Point(0, 357)
        Me.PanelOrigen.Name = "PanelOrigen"
        Me.PanelOrigen.Size = New System.Drawing.Size(359, 44)
        Me.PanelOrigen.TabIndex = 2514
        Me.PanelOrigen.Visible = False
        '
        'slueOrigen
        '
        Me.slueOrigen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.slueOrigen.EditValue = " "
        Me.slueOrigen.Location = New System.Drawing.Point(0, 0)
        Me.slueOrigen.Name = "slueOrigen"
        Me.slueOrigen.Properties.AdvancedModeOptions.Label = "Origen:"
        Me.slueOrigen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueOrigen.Properties.Appearance.Options.UseFont = True
        Me.slueOrigen.Properties.AutoHeight = False
        Me.slueOrigen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueOrigen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueOrigen.Properties.NullText = ""
        Me.slueOrigen.Properties.PopupView = Me.slueOrigenView
        Me.slueOrigen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueOrigen.Size = New System.Drawing.Size(359, 43)
        Me.slueOrigen.TabIndex = 1717
        '
        'slueOrigenView
        '
        Me.slueOrigenView.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.slueOrigenView.Name = "slueOrigenView"
        Me.slueOrigenView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueOrigenView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl18
        '
        Me.LabelControl18.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl18.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl18.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl18.TabIndex = 2554
        '
        'PanelDomi
        '
        Me.PanelDomi.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDomi.Controls.Add(Me.slueDomiEnvio)
        Me.PanelDomi.Controls.Add(Me.LabelControl10)
        Me.PanelDomi.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelDomi.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDomi.Location = New System.Drawing.Point(0, 313)
        Me.PanelDomi.Name = "PanelDomi"
        Me.PanelDomi.Size = New System.Drawing.Size(359, 44)
        Me.PanelDomi.TabIndex = 2512
        Me.PanelDomi.Visible = False
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.Dock = System.Windows.Forms.DockStyle.Top
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(0, 0)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.AdvancedModeOptions.Label = "Domicilio de Envío:"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueDomiEnvio.Size = New System.Drawing.Size(359, 42)
        Me.slueDomiEnvio.TabIndex = 1709
        Me.slueDomiEnvio.Tag = ""
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        Me.slueDomiEnvio.Visible = False
        '
        'slueViewDomicilio
        '
        Me.slueViewDomicilio.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        '
        'LabelControl10
        '
        Me.LabelControl10.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl10.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl10.TabIndex = 2555
        '
        'txtInfoDomicilio
        '
        Me.txtInfoDomicilio.Dock = System.Windows.Forms.DockStyle.Fill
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
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(359, 44)
        Me.txtInfoDomicilio.TabIndex = 6
        Me.txtInfoDomicilio.Tag = ""
        '
        'PanelCodSer
        '
        Me.PanelCodSer.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCodSer.Controls.Add(Me.txtCodServicio)
        Me.PanelCodSer.Controls.Add(Me.LabelControl8)
        Me.PanelCodSer.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCodSer.Location = New System.Drawing.Point(0, 269)
        Me.PanelCodSer.Name = "PanelCodSer"
        Me.PanelCodSer.Size = New System.Drawing.Size(359, 44)
        Me.PanelCodSer.TabIndex = 2511
        Me.PanelCodSer.Visible = False
        '
        'txtCodServicio
        '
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
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl8.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl8.TabIndex = 2555
        '
        'PanelPax
        '
        Me.PanelPax.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelPax.Controls.Add(Me.txtPax)
        Me.PanelPax.Controls.Add(Me.LabelControl6)
        Me.PanelPax.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelPax.Location = New System.Drawing.Point(0, 225)
        Me.PanelPax.Name = "PanelPax"
        Me.PanelPax.Size = New System.Drawing.Size(359, 44)
        Me.PanelPax.TabIndex = 2509
        Me.PanelPax.Visible = False
        '
        'txtPax
        '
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
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl6.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl6.TabIndex = 2555
        '
        'PanelCeremonia
        '
        Me.PanelCeremonia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCeremonia.Controls.Add(Me.chkCeremonia)
        Me.PanelCeremonia.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCeremonia.Location = New System.Drawing.Point(0, 194)
        Me.PanelCeremonia.Name = "PanelCeremonia"
        Me.PanelCeremonia.Size = New System.Drawing.Size(359, 31)
        Me.PanelCeremonia.TabIndex = 2510
        Me.PanelCeremonia.Visible = False
        '
        'chkCeremonia
        '
        Me.chkCeremonia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkCeremonia.EnterMoveNextControl = True
        Me.chkCeremonia.Location = New System.Drawing.Point(0, 0)
        Me.chkCeremonia.Name = "chkCeremonia"
        Me.chkCeremonia.Properties.AllowGrayed = True
        Me.chkCeremonia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkCeremonia.Properties.Appearance.Options.UseFont = True
        Me.chkCeremonia.Properties.AutoHeight = False
        Me.chkCeremonia.Properties.Caption = "Ceremonia"
        Me.chkCeremonia.Size = New System.Drawing.Size(359, 31)
        Me.chkCeremonia.TabIndex = 18
        Me.chkCeremonia.Tag = ""
        '
        'PanelDJProv
        '
        Me.PanelDJProv.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDJProv.Controls.Add(Me.txtDJProvi)
        Me.PanelDJProv.Controls.Add(Me.LabelControl5)
        Me.PanelDJProv.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDJProv.Location = New System.Drawing.Point(0, 150)
        Me.PanelDJProv.Name = "PanelDJProv"
        Me.PanelDJProv.Size = New System.Drawing.Size(359, 44)
        Me.PanelDJProv.TabIndex = 2508
        Me.PanelDJProv.Visible = False
        '
        'txtDJProvi
        '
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
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl5.TabIndex = 2555
        '
        'PanelDJPrin
        '
        Me.PanelDJPrin.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDJPrin.Controls.Add(Me.txtDisckJokey)
        Me.PanelDJPrin.Controls.Add(Me.LabelControl4)
        Me.PanelDJPrin.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDJPrin.Location = New System.Drawing.Point(0, 106)
        Me.PanelDJPrin.Name = "PanelDJPrin"
        Me.PanelDJPrin.Size = New System.Drawing.Size(359, 44)
        Me.PanelDJPrin.TabIndex = 2507
        Me.PanelDJPrin.Visible = False
        '
        'txtDisckJokey
        '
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
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl4.TabIndex = 2555
        '
        'PanelWP
        '
        Me.PanelWP.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelWP.Controls.Add(Me.slueWP)
        Me.PanelWP.Controls.Add(Me.LabelControl54)
        Me.PanelWP.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelWP.Location = New System.Drawing.Point(0, 62)
        Me.PanelWP.Name = "PanelWP"
        Me.PanelWP.Size = New System.Drawing.Size(359, 44)
        Me.PanelWP.TabIndex = 2505
        Me.PanelWP.Visible = False
        '
        'slueWP
        '
        Me.slueWP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.slueWP.EditValue = " "
        Me.slueWP.Location = New System.Drawing.Point(0, 0)
        Me.slueWP.Name = "slueWP"
        Me.slueWP.Properties.AdvancedModeOptions.Label = "Wedding Planner:"
        Me.slueWP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueWP.Properties.Appearance.Options.UseFont = True
        Me.slueWP.Properties.AutoHeight = False
        Me.slueWP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueWP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueWP.Properties.NullText = ""
        Me.slueWP.Properties.PopupView = Me.slueWPView
        Me.slueWP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueWP.Size = New System.Drawing.Size(359, 43)
        Me.slueWP.TabIndex = 1717
        '
        'slueWPView
        '
        Me.slueWPView.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.slueWPView.Name = "slueWPView"
        Me.slueWPView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueWPView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl54
        '
        Me.LabelControl54.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl54.TabIndex = 2554
        '
        'PanelNoche
        '
        Me.PanelNoche.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelNoche.Controls.Add(Me.chkNoche)
        Me.PanelNoche.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelNoche.Location = New System.Drawing.Point(0, 31)
        Me.PanelNoche.Name = "PanelNoche"
        Me.PanelNoche.Size = New System.Drawing.Size(359, 31)
        Me.PanelNoche.TabIndex = 2504
        Me.PanelNoche.Visible = False
        '
        'chkNoche
        '
        Me.chkNoche.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkNoche.EnterMoveNextControl = True
        Me.chkNoche.Location = New System.Drawing.Point(0, 0)
        Me.chkNoche.Name = "chkNoche"
        Me.chkNoche.Properties.AllowGrayed = True
        Me.chkNoche.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkNoche.Properties.Appearance.Options.UseFont = True
        Me.chkNoche.Properties.AutoHeight = False
        Me.chkNoche.Properties.Caption = "Evento de Noche"
        Me.chkNoche.Size = New System.Drawing.Size(359, 31)
        Me.chkNoche.TabIndex = 2448
        Me.chkNoche.Tag = ""
        '
        'PanelDia
        '
        Me.PanelDia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDia.Controls.Add(Me.chkDia)
        Me.PanelDia.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelDia.Location = New System.Drawing.Point(0, 0)
        Me.PanelDia.Name = "PanelDia"
        Me.PanelDia.Size = New System.Drawing.Size(359, 31)
        Me.PanelDia.TabIndex = 2503
        Me.PanelDia.Visible = False
        '
        'chkDia
        '
        Me.chkDia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkDia.EnterMoveNextControl = True
        Me.chkDia.Location = New System.Drawing.Point(0, 0)
        Me.chkDia.Name = "chkDia"
        Me.chkDia.Properties.AllowGrayed = True
        Me.chkDia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkDia.Properties.Appearance.Options.UseFont = True
        Me.chkDia.Properties.AutoHeight = False
        Me.chkDia.Properties.Caption = "Evento de Día"
        Me.chkDia.Size = New System.Drawing.Size(359, 31)
        Me.chkDia.TabIndex = 2447
        Me.chkDia.Tag = ""
        '
        'HtmlContentControl2
        '
        Me.HtmlContentControl2.Controls.Add(Me.PanelCliente)
        Me.HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        Me.HtmlContentControl2.HtmlTemplate.Template = resources.GetString("HtmlContentControl2.HtmlTemplate.Template")
        Me.HtmlContentControl2.Location = New System.Drawing.Point(15, 257)
        Me.HtmlContentControl2.Name = "HtmlContentControl2"
        Me.HtmlContentControl2.Size = New System.Drawing.Size(381, 462)
        Me.HtmlContentControl2.TabIndex = 2504
        '
        'PanelCliente
        '
        Me.PanelCliente.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCliente.Controls.Add(Me.txtImportePropuesto)
        Me.PanelCliente.Controls.Add(Me.RadioGroup1)
        Me.PanelCliente.Controls.Add(Me.TextEdit1)
        Me.PanelCliente.Controls.Add(Me.LabelControl15)
        Me.PanelCliente.Controls.Add(Me.LabelControl14)
        Me.PanelCliente.Controls.Add(Me.dtFecAviso)
        Me.PanelCliente.Controls.Add(Me.slueCliente)
        Me.PanelCliente.Controls.Add(Me.txtPorComision)
        Me.PanelCliente.Controls.Add(Me.slueUsuario)
        Me.PanelCliente.Controls.Add(Me.dtFechaProxAviso)
        Me.PanelCliente.Controls.Add(Me.txtEmail)
        Me.PanelCliente.Controls.Add(Me.cmdWhasap1)
        Me.PanelCliente.Controls.Add(Me.cmdWhasap2)
        Me.PanelCliente.Controls.Add(Me.dtFechaUltAviso)
        Me.PanelCliente.Controls.Add(Me.LabelControl9)
        Me.PanelCliente.Controls.Add(Me.txtSolicitadoPor)
        Me.PanelCliente.Controls.Add(Me.txtTelfono1)
        Me.PanelCliente.Controls.Add(Me.txtTelfono2)
        Me.PanelCliente.Controls.Add(Me.LabelControl7)
        Me.PanelCliente.Location = New System.Drawing.Point(11, 31)
        Me.PanelCliente.Name = "PanelCliente"
        Me.PanelCliente.Size = New System.Drawing.Size(359, 420)
        Me.PanelCliente.TabIndex = 2508
        '
        'txtImportePropuesto
        '
        Me.txtImportePropuesto.EditValue = 0
        Me.txtImportePropuesto.EnterMoveNextControl = True
        Me.txtImportePropuesto.Location = New System.Drawing.Point(227, 302)
        Me.txtImportePropuesto.Name = "txtImportePropuesto"
        Me.txtImportePropuesto.Properties.AccessibleName = "Precio"
        Me.txtImportePropuesto.Properties.AdvancedModeOptions.Label = "Importe Propuesto:"
        Me.txtImportePropuesto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtImportePropuesto.Properties.Appearance.Options.UseFont = True
        Me.txtImportePropuesto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImportePropuesto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImportePropuesto.Properties.AutoHeight = False
        Me.txtImportePropuesto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImportePropuesto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImportePropuesto.Properties.NullText = "0"
        Me.txtImportePropuesto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImportePropuesto.Size = New System.Drawing.Size(129, 36)
        Me.txtImportePropuesto.TabIndex = 2498
        Me.txtImportePropuesto.Tag = ""
        '
        'RadioGroup1
        '
        Me.RadioGroup1.Location = New System.Drawing.Point(206, 241)
        Me.RadioGroup1.Name = "RadioGroup1"
        Me.RadioGroup1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.RadioGroup1.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.RadioGroup1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioGroup1.Properties.Appearance.Options.UseBackColor = True
        Me.RadioGroup1.Properties.Appearance.Options.UseBorderColor = True
        Me.RadioGroup1.Properties.Appearance.Options.UseFont = True
        Me.RadioGroup1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.RadioGroup1.Properties.Columns = 1
        Me.RadioGroup1.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.RadioGroup1.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "7"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "15"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "30"), New DevExpress.XtraEditors.Controls.RadioGroupItem()})
        Me.RadioGroup1.Properties.ItemsLayout = CType(2, DevExpress.XtraEditors.RadioGroupItemsLayout)
        Me.RadioGroup1.Properties.ItemVertAlignment = CType(0, DevExpress.XtraEditors.RadioItemVertAlignment)
        Me.RadioGroup1.Size = New System.Drawing.Size(153, 36)
        Me.RadioGroup1.TabIndex = 2496
        '
        'TextEdit1
        '
        Me.TextEdit1.EditValue = "Días:"
        Me.TextEdit1.Enabled = False
        Me.TextEdit1.EnterMoveNextControl = True
        Me.TextEdit1.Location = New System.Drawing.Point(166, 241)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Properties.AutoHeight = False
        Me.TextEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.TextEdit1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextEdit1.Size = New System.Drawing.Size(44, 36)
        Me.TextEdit1.TabIndex = 2497
        '
        'LabelControl15
        '
        Me.LabelControl15.AccessibleName = "COLORSKIN"
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl15.Location = New System.Drawing.Point(83, 302)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(276, 36)
        Me.LabelControl15.TabIndex = 2495
        '
        'LabelControl14
        '
        Me.LabelControl14.AccessibleName = "COLORSKIN"
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl14.Location = New System.Drawing.Point(0, 278)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(359, 25)
        Me.LabelControl14.TabIndex = 2494
        Me.LabelControl14.Text = "MOSTRAR AVISO"
        '
        'dtFecAviso
        '
        Me.dtFecAviso.EditValue = ""
        Me.dtFecAviso.EnterMoveNextControl = True
        Me.dtFecAviso.Location = New System.Drawing.Point(0, 302)
        Me.dtFecAviso.Name = "dtFecAviso"
        Me.dtFecAviso.Properties.AdvancedModeOptions.Label = "Avisar:"
        Me.dtFecAviso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFecAviso.Properties.Appearance.Options.UseFont = True
        Me.dtFecAviso.Properties.AutoHeight = False
        Me.dtFecAviso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFecAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFecAviso.Properties.DisplayFormat.FormatString = ""
        Me.dtFecAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecAviso.Properties.EditFormat.FormatString = ""
        Me.dtFecAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecAviso.Properties.MaskSettings.Set("mask", "dd/MMM/yy")
        Me.dtFecAviso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecAviso.Properties.UseReadOnlyAppearance = False
        Me.dtFecAviso.Size = New System.Drawing.Size(82, 36)
        Me.dtFecAviso.TabIndex = 2493
        Me.dtFecAviso.Tag = "fecFecha"
        Me.dtFecAviso.ToolTipTitle = "Fecha Documento"
        '
        'slueCliente
        '
        Me.slueCliente.EditValue = " "
        Me.slueCliente.Location = New System.Drawing.Point(0, 0)
        Me.slueCliente.Name = "slueCliente"
        Me.slueCliente.Properties.AdvancedModeOptions.Label = "Nombre del Cliente:"
        Me.slueCliente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueCliente.Properties.Appearance.Options.UseFont = True
        Me.slueCliente.Properties.AutoHeight = False
        Me.slueCliente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueCliente.Properties.NullText = ""
        Me.slueCliente.Properties.PopupView = Me.slueClienteView
        Me.slueCliente.Properties.ShowClearButton = False
        Me.slueCliente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueCliente.Size = New System.Drawing.Size(359, 42)
        Me.slueCliente.TabIndex = 2492
        '
        'slueClienteView
        '
        Me.slueClienteView.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.slueClienteView.Name = "slueClienteView"
        Me.slueClienteView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueClienteView.OptionsView.ShowGroupPanel = False
        '
        'txtPorComision
        '
        Me.txtPorComision.EditValue = ""
        Me.txtPorComision.Location = New System.Drawing.Point(280, 172)
        Me.txtPorComision.Name = "txtPorComision"
        Me.txtPorComision.Properties.AccessibleName = "Porcentaje"
        Me.txtPorComision.Properties.AdvancedModeOptions.Label = "% Comisión:"
        Me.txtPorComision.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorComision.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPorComision.Properties.AutoHeight = False
        Me.txtPorComision.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorComision.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorComision.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorComision.Properties.Mask.BeepOnError = True
        Me.txtPorComision.Properties.MaskSettings.Set("mask", "d")
        Me.txtPorComision.Properties.NullText = "0"
        Me.txtPorComision.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorComision.Properties.ValidateOnEnterKey = True
        Me.txtPorComision.Size = New System.Drawing.Size(79, 42)
        Me.txtPorComision.TabIndex = 2491
        '
        'slueUsuario
        '
        Me.slueUsuario.EditValue = " "
        Me.slueUsuario.Location = New System.Drawing.Point(0, 172)
        Me.slueUsuario.Name = "slueUsuario"
        Me.slueUsuario.Properties.AdvancedModeOptions.Label = "Comercial / Usuario:"
        Me.slueUsuario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueUsuario.Properties.Appearance.Options.UseFont = True
        Me.slueUsuario.Properties.AutoHeight = False
        Me.slueUsuario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueUsuario.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueUsuario.Properties.NullText = ""
        Me.slueUsuario.Properties.PopupView = Me.slueUsuarioView
        Me.slueUsuario.Properties.ShowClearButton = False
        Me.slueUsuario.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueUsuario.Size = New System.Drawing.Size(279, 42)
        Me.slueUsuario.TabIndex = 7
        '
        'slueUsuarioView
        '
        Me.slueUsuarioView.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.slueUsuarioView.Name = "slueUsuarioView"
        Me.slueUsuarioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueUsuarioView.OptionsView.ShowGroupPanel = False
        '
        'dtFechaProxAviso
        '
        Me.dtFechaProxAviso.EditValue = ""
        Me.dtFechaProxAviso.EnterMoveNextControl = True
        Me.dtFechaProxAviso.Location = New System.Drawing.Point(83, 241)
        Me.dtFechaProxAviso.Name = "dtFechaProxAviso"
        Me.dtFechaProxAviso.Properties.AdvancedModeOptions.Label = "Próxima:"
        Me.dtFechaProxAviso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaProxAviso.Properties.Appearance.Options.UseFont = True
        Me.dtFechaProxAviso.Properties.AutoHeight = False
        Me.dtFechaProxAviso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaProxAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFechaProxAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFechaProxAviso.Properties.CalendarView = CType(5, DevExpress.XtraEditors.Repository.CalendarView)
        Me.dtFechaProxAviso.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaProxAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaProxAviso.Properties.EditFormat.FormatString = ""
        Me.dtFechaProxAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaProxAviso.Properties.MaskSettings.Set("mask", "")
        Me.dtFechaProxAviso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaProxAviso.Properties.UseReadOnlyAppearance = False
        Me.dtFechaProxAviso.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaProxAviso.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaProxAviso.TabIndex = 1808
        Me.dtFechaProxAviso.Tag = ""
        '
        'txtEmail
        '
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(0, 86)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(359, 42)
        Me.txtEmail.TabIndex = 12
        '
        'cmdWhasap1
        '
        Me.cmdWhasap1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdWhasap1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdWhasap1.Appearance.Options.UseBackColor = True
        Me.cmdWhasap1.Appearance.Options.UseFont = True
        Me.cmdWhasap1.ImageOptions.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdWhasap1.ImageOptions.Location = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.cmdWhasap1.ImageOptions.SvgImage = CType(resources.GetObject("cmdWhasap1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdWhasap1.ImageOptions.SvgImageSize = New System.Drawing.Size(12, 12)
        Me.cmdWhasap1.Location = New System.Drawing.Point(154, 134)
        Me.cmdWhasap1.Name = "cmdWhasap1"
        Me.cmdWhasap1.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdWhasap1.Size = New System.Drawing.Size(20, 20)
        Me.cmdWhasap1.TabIndex = 1626
        Me.cmdWhasap1.ToolTip = "Enviar WhatsApp"
        Me.cmdWhasap1.Visible = False
        '
        'cmdWhasap2
        '
        Me.cmdWhasap2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdWhasap2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdWhasap2.Appearance.Options.UseBackColor = True
        Me.cmdWhasap2.Appearance.Options.UseFont = True
        Me.cmdWhasap2.ImageOptions.Location = CType(2, DevExpress.XtraEditors.ImageLocation)
        Me.cmdWhasap2.ImageOptions.SvgImage = CType(resources.GetObject("cmdWhasap2.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdWhasap2.ImageOptions.SvgImageSize = New System.Drawing.Size(12, 12)
        Me.cmdWhasap2.Location = New System.Drawing.Point(336, 134)
        Me.cmdWhasap2.Name = "cmdWhasap2"
        Me.cmdWhasap2.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdWhasap2.Size = New System.Drawing.Size(20, 20)
        Me.cmdWhasap2.TabIndex = 1627
        Me.cmdWhasap2.ToolTip = "Enviar WhatsApp"
        Me.cmdWhasap2.Visible = False
        '
        'dtFechaUltAviso
        '
        Me.dtFechaUltAviso.EditValue = ""
        Me.dtFechaUltAviso.Enabled = False
        Me.dtFechaUltAviso.EnterMoveNextControl = True
        Me.dtFechaUltAviso.Location = New System.Drawing.Point(0, 241)
        Me.dtFechaUltAviso.Name = "dtFechaUltAviso"
        Me.dtFechaUltAviso.Properties.AdvancedModeOptions.Label = "Ultima:"
        Me.dtFechaUltAviso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaUltAviso.Properties.Appearance.Options.UseFont = True
        Me.dtFechaUltAviso.Properties.AutoHeight = False
        Me.dtFechaUltAviso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaUltAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFechaUltAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.dtFechaUltAviso.Properties.CalendarView = CType(5, DevExpress.XtraEditors.Repository.CalendarView)
        Me.dtFechaUltAviso.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaUltAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaUltAviso.Properties.EditFormat.FormatString = ""
        Me.dtFechaUltAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaUltAviso.Properties.MaskSettings.Set("mask", "")
        Me.dtFechaUltAviso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaUltAviso.Properties.UseReadOnlyAppearance = False
        Me.dtFechaUltAviso.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaUltAviso.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaUltAviso.TabIndex = 2487
        Me.dtFechaUltAviso.Tag = ""
        '
        'LabelControl9
        '
        Me.LabelControl9.AccessibleName = "COLORSKIN"
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl9.Location = New System.Drawing.Point(0, 215)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(359, 25)
        Me.LabelControl9.TabIndex = 2488
        Me.LabelControl9.Text = "CONTACTO"
        '
        'txtSolicitadoPor
        '
        Me.txtSolicitadoPor.EditValue = ""
        Me.txtSolicitadoPor.EnterMoveNextControl = True
        Me.txtSolicitadoPor.Location = New System.Drawing.Point(0, 43)
        Me.txtSolicitadoPor.Name = "txtSolicitadoPor"
        Me.txtSolicitadoPor.Properties.AdvancedModeOptions.Label = "Contacto Principal:"
        Me.txtSolicitadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSolicitadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtSolicitadoPor.Properties.AutoHeight = False
        Me.txtSolicitadoPor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSolicitadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSolicitadoPor.Size = New System.Drawing.Size(359, 42)
        Me.txtSolicitadoPor.TabIndex = 11
        '
        'txtTelfono1
        '
        Me.txtTelfono1.EditValue = ""
        Me.txtTelfono1.EnterMoveNextControl = True
        Me.txtTelfono1.Location = New System.Drawing.Point(0, 129)
        Me.txtTelfono1.Name = "txtTelfono1"
        Me.txtTelfono1.Properties.AdvancedModeOptions.Label = "Teléfono 1:"
        Me.txtTelfono1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTelfono1.Properties.Appearance.Options.UseFont = True
        Me.txtTelfono1.Properties.AutoHeight = False
        Me.txtTelfono1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTelfono1.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTelfono1.Size = New System.Drawing.Size(179, 42)
        Me.txtTelfono1.TabIndex = 13
        '
        'txtTelfono2
        '
        Me.txtTelfono2.EditValue = ""
        Me.txtTelfono2.EnterMoveNextControl = True
        Me.txtTelfono2.Location = New System.Drawing.Point(180, 129)
        Me.txtTelfono2.Name = "txtTelfono2"
        Me.txtTelfono2.Properties.AdvancedModeOptions.Label = "Teléfono 2:"
        Me.txtTelfono2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTelfono2.Properties.Appearance.Options.UseFont = True
        Me.txtTelfono2.Properties.AutoHeight = False
        Me.txtTelfono2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTelfono2.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTelfono2.Size = New System.Drawing.Size(179, 42)
        Me.txtTelfono2.TabIndex = 14
        '
        'LabelControl7
        '
        Me.LabelControl7.AccessibleName = "COLORSKIN"
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl7.Location = New System.Drawing.Point(0, 339)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(359, 81)
        Me.LabelControl7.TabIndex = 2490
        '
        'HtmlContentControl3
        '
        Me.HtmlContentControl3.Controls.Add(Me.PanelLocaliza)
        Me.HtmlContentControl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl3.HtmlTemplate.Styles = resources.GetString("HtmlContentControl3.HtmlTemplate.Styles")
        Me.HtmlContentControl3.HtmlTemplate.Template = resources.GetString("HtmlContentControl3.HtmlTemplate.Template")
        Me.HtmlContentControl3.Location = New System.Drawing.Point(402, 15)
        Me.HtmlContentControl3.Name = "HtmlContentControl3"
        Me.HtmlContentControl3.Size = New System.Drawing.Size(407, 236)
        Me.HtmlContentControl3.TabIndex = 2505
        '
        'PanelLocaliza
        '
        Me.PanelLocaliza.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelLocaliza.Controls.Add(Me.txtNotasEspacio)
        Me.PanelLocaliza.Controls.Add(Me.picFoto)
        Me.PanelLocaliza.Controls.Add(Me.txtLugar)
        Me.PanelLocaliza.Controls.Add(Me.slueEspacio)
        Me.PanelLocaliza.Location = New System.Drawing.Point(11, 30)
        Me.PanelLocaliza.Name = "PanelLocaliza"
        Me.PanelLocaliza.Size = New System.Drawing.Size(385, 195)
        Me.PanelLocaliza.TabIndex = 2471
        '
        'txtNotasEspacio
        '
        Me.txtNotasEspacio.EditValue = ""
        Me.txtNotasEspacio.Location = New System.Drawing.Point(236, 69)
        Me.txtNotasEspacio.Name = "txtNotasEspacio"
        Me.txtNotasEspacio.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotasEspacio.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotasEspacio.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.txtNotasEspacio.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotasEspacio.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtNotasEspacio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotasEspacio.Properties.Appearance.Options.UseFont = True
        Me.txtNotasEspacio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNotasEspacio.Properties.ReadOnly = True
        Me.txtNotasEspacio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotasEspacio.Size = New System.Drawing.Size(149, 126)
        Me.txtNotasEspacio.TabIndex = 2472
        Me.txtNotasEspacio.Tag = "memNotas"
        Me.txtNotasEspacio.ToolTipTitle = "Notas del Documento"
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.Location = New System.Drawing.Point(0, 70)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picFoto.Properties.Appearance.Options.UseBackColor = True
        Me.picFoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picFoto.Properties.PictureAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.picFoto.Properties.ShowCameraMenuItem = CType(0, DevExpress.XtraEditors.Controls.CameraMenuItemVisibility)
        Me.picFoto.Properties.ShowMenu = False
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.picFoto.Size = New System.Drawing.Size(235, 125)
        Me.picFoto.TabIndex = 2471
        Me.picFoto.Tag = "imgFoto"
        '
        'txtLugar
        '
        Me.txtLugar.EditValue = ""
        Me.txtLugar.Location = New System.Drawing.Point(0, 0)
        Me.txtLugar.Name = "txtLugar"
        Me.txtLugar.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Properties.AdvancedModeOptions.Label = "Dirección / Espacio:"
        Me.txtLugar.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtLugar.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtLugar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtLugar.Properties.Appearance.Options.UseFont = True
        Me.txtLugar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtLugar.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtLugar.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtLugar.Size = New System.Drawing.Size(309, 69)
        Me.txtLugar.TabIndex = 2469
        Me.txtLugar.Tag = "memAnotaciones"
        Me.txtLugar.ToolTipTitle = "Observaciones Internas"
        '
        'slueEspacio
        '
        Me.slueEspacio.EditValue = " "
        Me.slueEspacio.Location = New System.Drawing.Point(0, 0)
        Me.slueEspacio.Name = "slueEspacio"
        Me.slueEspacio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueEspacio.Properties.Appearance.Options.UseFont = True
        Me.slueEspacio.Properties.AutoHeight = False
        Me.slueEspacio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueEspacio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines)), New DevExpress.XtraEditors.Controls.EditorButton(CType(4, DevExpress.XtraEditors.Controls.ButtonPredefines), "", 20, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueEspacio.Properties.NullText = ""
        Me.slueEspacio.Properties.PopupView = Me.slueEspacioView
        Me.slueEspacio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueEspacio.Size = New System.Drawing.Size(385, 69)
        Me.slueEspacio.TabIndex = 10
        '
        'slueEspacioView
        '
        Me.slueEspacioView.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.slueEspacioView.Name = "slueEspacioView"
        Me.slueEspacioView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEspacioView.OptionsView.ShowGroupPanel = False
        '
        'HtmlContentControl4
        '
        Me.HtmlContentControl4.Controls.Add(Me.PanelObserva)
        Me.HtmlContentControl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl4.HtmlTemplate.Styles = resources.GetString("HtmlContentControl4.HtmlTemplate.Styles")
        Me.HtmlContentControl4.HtmlTemplate.Template = resources.GetString("HtmlContentControl4.HtmlTemplate.Template")
        Me.HtmlContentControl4.Location = New System.Drawing.Point(402, 257)
        Me.HtmlContentControl4.Name = "HtmlContentControl4"
        Me.HtmlContentControl4.Size = New System.Drawing.Size(407, 462)
        Me.HtmlContentControl4.TabIndex = 2506
        '
        'PanelObserva
        '
        Me.PanelObserva.Controls.Add(Me.MemAnotaciones)
        Me.PanelObserva.Controls.Add(Me.memObservaciones)
        Me.PanelObserva.Location = New System.Drawing.Point(11, 31)
        Me.PanelObserva.Name = "PanelObserva"
        Me.PanelObserva.Size = New System.Drawing.Size(385, 420)
        Me.PanelObserva.TabIndex = 0
        '
        'MemAnotaciones
        '
        Me.MemAnotaciones.EditValue = ""
        Me.MemAnotaciones.Location = New System.Drawing.Point(0, 129)
        Me.MemAnotaciones.Name = "MemAnotaciones"
        Me.MemAnotaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.MemAnotaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.MemAnotaciones.Properties.AdvancedModeOptions.Label = "Evento:"
        Me.MemAnotaciones.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MemAnotaciones.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.MemAnotaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MemAnotaciones.Properties.Appearance.Options.UseFont = True
        Me.MemAnotaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.MemAnotaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.MemAnotaciones.Size = New System.Drawing.Size(385, 314)
        Me.MemAnotaciones.TabIndex = 2489
        Me.MemAnotaciones.Tag = "memAnotaciones"
        Me.MemAnotaciones.ToolTipTitle = "Observaciones Internas"
        '
        'memObservaciones
        '
        Me.memObservaciones.EditValue = ""
        Me.memObservaciones.Location = New System.Drawing.Point(0, 0)
        Me.memObservaciones.Name = "memObservaciones"
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Properties.AdvancedModeOptions.Label = "Documentos:"
        Me.memObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.memObservaciones.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.memObservaciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memObservaciones.Properties.Appearance.Options.UseFont = True
        Me.memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(385, 128)
        Me.memObservaciones.TabIndex = 1715
        Me.memObservaciones.Tag = "memNotas"
        Me.memObservaciones.ToolTipTitle = "Notas del Documento"
        '
        'PanelMAIN
        '
        Me.PanelMAIN.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelMAIN.Controls.Add(Me.HtmlContentControl1)
        Me.PanelMAIN.Controls.Add(Me.HtmlContentControl4)
        Me.PanelMAIN.Controls.Add(Me.HtmlContentControl5)
        Me.PanelMAIN.Controls.Add(Me.HtmlContentControl3)
        Me.PanelMAIN.Controls.Add(Me.HtmlContentControl2)
        Me.PanelMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelMAIN.Enabled = False
        Me.PanelMAIN.Location = New System.Drawing.Point(0, 34)
        Me.PanelMAIN.Name = "PanelMAIN"
        Me.PanelMAIN.Size = New System.Drawing.Size(1211, 734)
        Me.PanelMAIN.TabIndex = 2508
        '
        'svgImages
        '
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        Me.svgImages.Add("Info", CType(resources.GetObject("svgImages.Info"), DevExpress.Utils.Svg.SvgImage))
        '
        'TileNavPane1
        '
        Me.TileNavPane1.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane1.Appearance.Options.UseFont = True
        Me.TileNavPane1.Buttons.Add(Me.cmdEditar)
        Me.TileNavPane1.Buttons.Add(Me.cmdIncid)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TileNavPane1.Location = New System.Drawing.Point(0, 0)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(1211, 34)
        Me.TileNavPane1.TabIndex = 2508
        Me.TileNavPane1.Text = "1"
        '
        'cmdEditar
        '
        Me.cmdEditar.Caption = "Editar Evento"
        Me.cmdEditar.ImageOptions.SvgImage = CType(resources.GetObject("cmdEditar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEditar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEditar.Name = "cmdEditar"
        '
        'cmdIncid
        '
        Me.cmdIncid.Caption = "Incidencias"
        Me.cmdIncid.ImageOptions.SvgImage = CType(resources.GetObject("cmdIncid.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdIncid.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdIncid.Name = "cmdIncid"
        '
        'PanelBackOffice
        '
        Me.PanelBackOffice.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBackOffice.Controls.Add(Me.slueBackOffice)
        Me.PanelBackOffice.Controls.Add(Me.LabelControl20)
        Me.PanelBackOffice.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBackOffice.Location = New System.Drawing.Point(0, 401)
        Me.PanelBackOffice.Name = "PanelBackOffice"
        Me.PanelBackOffice.Size = New System.Drawing.Size(359, 44)
        Me.PanelBackOffice.TabIndex = 2515
        Me.PanelBackOffice.Visible = False
        '
        'slueBackOffice
        '
        Me.slueBackOffice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.slueBackOffice.EditValue = " "
        Me.slueBackOffice.Location = New System.Drawing.Point(0, 0)
        Me.slueBackOffice.Name = "slueBackOffice"
        Me.slueBackOffice.Properties.AdvancedModeOptions.Label = "Back Office:"
        Me.slueBackOffice.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueBackOffice.Properties.Appearance.Options.UseFont = True
        Me.slueBackOffice.Properties.AutoHeight = False
        Me.slueBackOffice.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueBackOffice.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.slueBackOffice.Properties.NullText = ""
        Me.slueBackOffice.Properties.PopupView = Me.slueBackOfficeView
        Me.slueBackOffice.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBackOffice.Size = New System.Drawing.Size(359, 43)
        Me.slueBackOffice.TabIndex = 1717
        '
        'slueBackOfficeView
        '
        Me.slueBackOfficeView.FocusRectStyle = CType(1, DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle)
        Me.slueBackOfficeView.Name = "slueBackOfficeView"
        Me.slueBackOfficeView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBackOfficeView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl20
        '
        Me.LabelControl20.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.LabelControl20.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl20.Location = New System.Drawing.Point(0, 43)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(359, 1)
        Me.LabelControl20.TabIndex = 2554
        '
        'frmAltaEventoCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1211, 768)
        Me.Controls.Add(Me.PanelMAIN)
        Me.Controls.Add(Me.TileNavPane1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAltaEventoCRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        CType(Me.PanelEvento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEvento.ResumeLayout(False)
        CType(Me.lblNumEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueTipoEventoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl5.ResumeLayout(False)
        CType(Me.PanelOtrosDatos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOtrosDatos.ResumeLayout(False)
        CType(Me.PanelNotasProd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNotasProd.ResumeLayout(False)
        CType(Me.memNotasProduccion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelOrigen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOrigen.ResumeLayout(False)
        CType(Me.slueOrigen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueOrigenView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelDomi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDomi.ResumeLayout(False)
        CType(Me.slueDomiEnvio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewDomicilio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelCodSer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCodSer.ResumeLayout(False)
        CType(Me.txtCodServicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelPax, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPax.ResumeLayout(False)
        CType(Me.txtPax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelCeremonia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCeremonia.ResumeLayout(False)
        CType(Me.chkCeremonia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelDJProv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDJProv.ResumeLayout(False)
        CType(Me.txtDJProvi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelDJPrin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDJPrin.ResumeLayout(False)
        CType(Me.txtDisckJokey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelWP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelWP.ResumeLayout(False)
        CType(Me.slueWP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueWPView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelNoche, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelNoche.ResumeLayout(False)
        CType(Me.chkNoche.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelDia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDia.ResumeLayout(False)
        CType(Me.chkDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl2.ResumeLayout(False)
        CType(Me.PanelCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelCliente.ResumeLayout(False)
        CType(Me.txtImportePropuesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioGroup1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueCliente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueClienteView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPorComision.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueUsuarioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaProxAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaProxAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaUltAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaUltAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSolicitadoPor.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelfono1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTelfono2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl3.ResumeLayout(False)
        CType(Me.PanelLocaliza, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelLocaliza.ResumeLayout(False)
        CType(Me.txtNotasEspacio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLugar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEspacio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEspacioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HtmlContentControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl4.ResumeLayout(False)
        CType(Me.PanelObserva, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelObserva.ResumeLayout(False)
        CType(Me.MemAnotaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memObservaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMAIN.ResumeLayout(False)
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBackOffice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBackOffice.ResumeLayout(False)
        CType(Me.slueBackOffice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueBackOfficeView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
