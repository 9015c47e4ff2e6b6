Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOperarios))
        '
        'slueIdBanco
        '
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(378, 36)
        Me.slueIdBanco.TabIndex = 2661
        Me.slueIdBanco.Tag = "numCdCtaBancaria"
        Me.slueIdBanco.ToolTipTitle = "Código Banco"
        '
        'slueViewIdBanco
        '
        Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewIdBanco.Name = "slueViewIdBanco"
        Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
        '
        'LabelControl42
        '
        Me.LabelControl42.AccessibleName = "COLORSKIN"
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.Location = New System.Drawing.Point(1346, 6)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(78, 13)
        Me.LabelControl42.TabIndex = 2664
        Me.LabelControl42.Text = "Experiencia en:"
        '
        'RatingControl1
        '
        Me.RatingControl1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.RatingControl1.Location = New System.Drawing.Point(960, 148)
        Me.RatingControl1.Name = "RatingControl1"
        Me.RatingControl1.Properties.AutoHeight = False
        Me.RatingControl1.Properties.AutoSize = False
        Me.RatingControl1.Properties.ItemCount = 10
        Me.RatingControl1.Properties.ItemIndent = 5
        Me.RatingControl1.Properties.TextToRatingIndent = 0
        Me.RatingControl1.Size = New System.Drawing.Size(327, 36)
        Me.RatingControl1.TabIndex = 2628
        Me.RatingControl1.Tag = "numRanting"
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.EditValue = CType(resources.GetObject("picFoto.EditValue"), Object)
        Me.picFoto.Location = New System.Drawing.Point(0, 0)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picFoto.Properties.Appearance.Options.UseBackColor = True
        Me.picFoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picFoto.Properties.InitialImageOptions.Image = CType(resources.GetObject("picFoto.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.picFoto.Properties.PictureAlignment = System.Drawing.ContentAlignment.MiddleLeft
        Me.picFoto.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.StretchVertical
        Me.picFoto.Size = New System.Drawing.Size(167, 184)
        Me.picFoto.TabIndex = 2585
        Me.picFoto.Tag = "imgFoto"
        '
        'chkCamara
        '
        Me.chkCamara.Location = New System.Drawing.Point(1346, 50)
        Me.chkCamara.Name = "chkCamara"
        Me.chkCamara.Properties.AutoHeight = False
        Me.chkCamara.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCamara.Properties.Caption = "Cámara"
        Me.chkCamara.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCamara.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCamara.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCamara.Size = New System.Drawing.Size(109, 25)
        Me.chkCamara.TabIndex = 2662
        Me.chkCamara.Tag = "bolCamara"
        Me.chkCamara.ToolTipTitle = "Cámara"
        '
        'memNotas
        '
        Me.memNotas.Location = New System.Drawing.Point(960, -4)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(327, 114)
        Me.memNotas.TabIndex = 2657
        Me.memNotas.Tag = "memNotas"
        Me.memNotas.ToolTipTitle = "Observaciones"
        '
        'txtMovil
        '
        Me.txtMovil.EditValue = ""
        Me.txtMovil.EnterMoveNextControl = True
        Me.txtMovil.Location = New System.Drawing.Point(595, 37)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.AdvancedModeOptions.Label = "Móvil:"
        Me.txtMovil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovil.Properties.Appearance.Options.UseFont = True
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMovil.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtMovil.Size = New System.Drawing.Size(124, 36)
        Me.txtMovil.TabIndex = 2637
        Me.txtMovil.Tag = "strMovil"
        Me.txtMovil.ToolTipTitle = "Móvil"
        '
        'chkElectrico
        '
        Me.chkElectrico.Location = New System.Drawing.Point(1346, 100)
        Me.chkElectrico.Name = "chkElectrico"
        Me.chkElectrico.Properties.AutoHeight = False
        Me.chkElectrico.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkElectrico.Properties.Caption = "Eléctrico"
        Me.chkElectrico.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkElectrico.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkElectrico.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkElectrico.Size = New System.Drawing.Size(109, 25)
        Me.chkElectrico.TabIndex = 2661
        Me.chkElectrico.Tag = "bolElectrico"
        Me.chkElectrico.ToolTipTitle = "Eléctrico"
        '
        'chkRecursoPreventivo
        '
        Me.chkRecursoPreventivo.Location = New System.Drawing.Point(1455, 50)
        Me.chkRecursoPreventivo.Name = "chkRecursoPreventivo"
        Me.chkRecursoPreventivo.Properties.AutoHeight = False
        Me.chkRecursoPreventivo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkRecursoPreventivo.Properties.Caption = "Recurso Preventivo"
        Me.chkRecursoPreventivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkRecursoPreventivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkRecursoPreventivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkRecursoPreventivo.Size = New System.Drawing.Size(125, 25)
        Me.chkRecursoPreventivo.TabIndex = 2669
        Me.chkRecursoPreventivo.Tag = "bolRecPreventivo"
        Me.chkRecursoPreventivo.ToolTipTitle = "Recurso Preventivo"
        '
        'chkConductor
        '
        Me.chkConductor.Location = New System.Drawing.Point(1346, 75)
        Me.chkConductor.Name = "chkConductor"
        Me.chkConductor.Properties.AutoHeight = False
        Me.chkConductor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkConductor.Properties.Caption = "Conductor"
        Me.chkConductor.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkConductor.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkConductor.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkConductor.Size = New System.Drawing.Size(109, 25)
        Me.chkConductor.TabIndex = 2666
        Me.chkConductor.Tag = "bolConductor"
        Me.chkConductor.ToolTipTitle = "Conductor"
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(226, 0)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Size = New System.Drawing.Size(243, 36)
        Me.txtNombre.TabIndex = 2625
        Me.txtNombre.Tag = "strNombre"
        Me.txtNombre.ToolTipTitle = "Cliente"
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(470, 0)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(378, 36)
        Me.txtEmail.TabIndex = 2635
        Me.txtEmail.Tag = "strEmail"
        Me.txtEmail.ToolTipTitle = "E-mail"
        '
        'chkTorista
        '
        Me.chkTorista.Location = New System.Drawing.Point(1455, 125)
        Me.chkTorista.Name = "chkTorista"
        Me.chkTorista.Properties.AutoHeight = False
        Me.chkTorista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkTorista.Properties.Caption = "Torista"
        Me.chkTorista.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkTorista.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkTorista.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkTorista.Size = New System.Drawing.Size(125, 25)
        Me.chkTorista.TabIndex = 2668
        Me.chkTorista.Tag = "bolTorista"
        Me.chkTorista.ToolTipTitle = "Torista"
        '
        'txtDomicilio
        '
        Me.txtDomicilio.EditValue = ""
        Me.txtDomicilio.EnterMoveNextControl = True
        Me.txtDomicilio.Location = New System.Drawing.Point(168, 74)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio:"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDomicilio.Size = New System.Drawing.Size(301, 36)
        Me.txtDomicilio.TabIndex = 2630
        Me.txtDomicilio.Tag = "strDireccion"
        Me.txtDomicilio.ToolTipTitle = "Domicilio"
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(168, 0)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodigo.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodigo.Size = New System.Drawing.Size(57, 36)
        Me.txtCodigo.TabIndex = 2624
        Me.txtCodigo.Tag = "numCodigo"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(470, 37)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AdvancedModeOptions.Label = "Teléfono:"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTel.Size = New System.Drawing.Size(124, 36)
        Me.txtTel.TabIndex = 2636
        Me.txtTel.Tag = "strTel"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.EditValue = ""
        Me.txtPoblacion.EnterMoveNextControl = True
        Me.txtPoblacion.Location = New System.Drawing.Point(253, 111)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoblacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoblacion.Size = New System.Drawing.Size(216, 36)
        Me.txtPoblacion.TabIndex = 2632
        Me.txtPoblacion.Tag = "strPoblacion"
        Me.txtPoblacion.ToolTipTitle = "Población"
        '
        'txtApellidos
        '
        Me.txtApellidos.EditValue = ""
        Me.txtApellidos.EnterMoveNextControl = True
        Me.txtApellidos.Location = New System.Drawing.Point(168, 37)
        Me.txtApellidos.Name = "txtApellidos"
        Me.txtApellidos.Properties.AdvancedModeOptions.Label = "Apellidos:"
        Me.txtApellidos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtApellidos.Properties.Appearance.Options.UseFont = True
        Me.txtApellidos.Properties.AutoHeight = False
        Me.txtApellidos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtApellidos.Size = New System.Drawing.Size(301, 36)
        Me.txtApellidos.TabIndex = 2626
        Me.txtApellidos.Tag = "strApellidos"
        Me.txtApellidos.ToolTipTitle = "Apellidos"
        '
        'chkGrua
        '
        Me.chkGrua.Location = New System.Drawing.Point(1346, 125)
        Me.chkGrua.Name = "chkGrua"
        Me.chkGrua.Properties.AutoHeight = False
        Me.chkGrua.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkGrua.Properties.Caption = "Grúa"
        Me.chkGrua.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkGrua.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkGrua.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkGrua.Size = New System.Drawing.Size(109, 25)
        Me.chkGrua.TabIndex = 2663
        Me.chkGrua.Tag = "bolGrua"
        Me.chkGrua.ToolTipTitle = "Grúa"
        '
        'chkSonido
        '
        Me.chkSonido.Location = New System.Drawing.Point(1455, 100)
        Me.chkSonido.Name = "chkSonido"
        Me.chkSonido.Properties.AutoHeight = False
        Me.chkSonido.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkSonido.Properties.Caption = "Sonido"
        Me.chkSonido.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSonido.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSonido.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSonido.Size = New System.Drawing.Size(125, 25)
        Me.chkSonido.TabIndex = 2658
        Me.chkSonido.Tag = "bolSonido"
        Me.chkSonido.ToolTipTitle = "Sonido"
        '
        'txtProvincia
        '
        Me.txtProvincia.EditValue = ""
        Me.txtProvincia.EnterMoveNextControl = True
        Me.txtProvincia.Location = New System.Drawing.Point(168, 148)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvincia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvincia.Size = New System.Drawing.Size(216, 36)
        Me.txtProvincia.TabIndex = 2633
        Me.txtProvincia.Tag = "strProvincia"
        Me.txtProvincia.ToolTipTitle = "Provincia"
        '
        'slueProfesion
        '
        Me.slueProfesion.EditValue = ""
        Me.slueProfesion.EnterMoveNextControl = True
        Me.slueProfesion.Location = New System.Drawing.Point(470, 74)
        Me.slueProfesion.Name = "slueProfesion"
        Me.slueProfesion.Properties.AdvancedModeOptions.Label = "Profesión Principal:"
        Me.slueProfesion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProfesion.Properties.Appearance.Options.UseFont = True
        Me.slueProfesion.Properties.AutoHeight = False
        Me.slueProfesion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueProfesion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.slueProfesion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueProfesion.Properties.NullText = ""
        Me.slueProfesion.Properties.PopupView = Me.slueProfesionView
        Me.slueProfesion.Size = New System.Drawing.Size(378, 36)
        Me.slueProfesion.TabIndex = 2627
        Me.slueProfesion.Tag = "numCdTecnico"
        Me.slueProfesion.ToolTipTitle = "Asiste al Evento en Calidad de"
        '
        'slueProfesionView
        '
        Me.slueProfesionView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueProfesionView.Name = "slueProfesionView"
        Me.slueProfesionView.OptionsFind.FindDelay = 100
        Me.slueProfesionView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueProfesionView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueProfesionView.OptionsView.ShowGroupPanel = False
        '
        'chkMaquinista
        '
        Me.chkMaquinista.Location = New System.Drawing.Point(1455, 25)
        Me.chkMaquinista.Name = "chkMaquinista"
        Me.chkMaquinista.Properties.AutoHeight = False
        Me.chkMaquinista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkMaquinista.Properties.Caption = "Maquinista"
        Me.chkMaquinista.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMaquinista.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMaquinista.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMaquinista.Size = New System.Drawing.Size(125, 25)
        Me.chkMaquinista.TabIndex = 2667
        Me.chkMaquinista.Tag = "bolMaquinista"
        Me.chkMaquinista.ToolTipTitle = "Maquinista"
        '
        'chkAudiovisual
        '
        Me.chkAudiovisual.Location = New System.Drawing.Point(1346, 25)
        Me.chkAudiovisual.Name = "chkAudiovisual"
        Me.chkAudiovisual.Properties.AutoHeight = False
        Me.chkAudiovisual.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAudiovisual.Properties.Caption = "Audiovisual"
        Me.chkAudiovisual.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAudiovisual.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAudiovisual.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAudiovisual.Size = New System.Drawing.Size(109, 25)
        Me.chkAudiovisual.TabIndex = 2660
        Me.chkAudiovisual.Tag = "bolAudiovisual"
        Me.chkAudiovisual.ToolTipTitle = "Audiovisual"
        '
        'chkIluminacion
        '
        Me.chkIluminacion.Location = New System.Drawing.Point(1346, 150)
        Me.chkIluminacion.Name = "chkIluminacion"
        Me.chkIluminacion.Properties.AutoHeight = False
        Me.chkIluminacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkIluminacion.Properties.Caption = "Iluminación"
        Me.chkIluminacion.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkIluminacion.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkIluminacion.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkIluminacion.Size = New System.Drawing.Size(234, 34)
        Me.chkIluminacion.TabIndex = 2659
        Me.chkIluminacion.Tag = "bolIluminacion"
        Me.chkIluminacion.ToolTipTitle = "Iluminación"
        '
        'chkRigging
        '
        Me.chkRigging.Location = New System.Drawing.Point(1455, 75)
        Me.chkRigging.Name = "chkRigging"
        Me.chkRigging.Properties.AutoHeight = False
        Me.chkRigging.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkRigging.Properties.Caption = "Rigging"
        Me.chkRigging.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkRigging.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkRigging.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkRigging.Size = New System.Drawing.Size(125, 25)
        Me.chkRigging.TabIndex = 2665
        Me.chkRigging.Tag = "bolRigging"
        Me.chkRigging.ToolTipTitle = "Rigging"
        '
        'txtCodPos
        '
        Me.txtCodPos.EditValue = ""
        Me.txtCodPos.EnterMoveNextControl = True
        Me.txtCodPos.Location = New System.Drawing.Point(168, 111)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodPos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodPos.Size = New System.Drawing.Size(84, 36)
        Me.txtCodPos.TabIndex = 2631
        Me.txtCodPos.Tag = "strCodPos"
        Me.txtCodPos.ToolTipTitle = "Código Postal"
        '
        'slueProfesion2
        '
        Me.slueProfesion2.EditValue = ""
        Me.slueProfesion2.EnterMoveNextControl = True
        Me.slueProfesion2.Location = New System.Drawing.Point(470, 111)
        Me.slueProfesion2.Name = "slueProfesion2"
        Me.slueProfesion2.Properties.AdvancedModeOptions.Label = "Profesión Secundaria:"
        Me.slueProfesion2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueProfesion2.Properties.Appearance.Options.UseFont = True
        Me.slueProfesion2.Properties.AutoHeight = False
        Me.slueProfesion2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueProfesion2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis)})
        Me.slueProfesion2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueProfesion2.Properties.NullText = ""
        Me.slueProfesion2.Properties.PopupView = Me.slueProfesion2View
        Me.slueProfesion2.Size = New System.Drawing.Size(378, 36)
        Me.slueProfesion2.TabIndex = 2629
        Me.slueProfesion2.Tag = "numCdTecnico2"
        Me.slueProfesion2.ToolTipTitle = "Asiste al Evento en Calidad de"
        '
        'txtFax
        '
        Me.txtFax.EditValue = ""
        Me.txtFax.EnterMoveNextControl = True
        Me.txtFax.Location = New System.Drawing.Point(720, 37)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.AdvancedModeOptions.Label = "Móvil 2:"
        Me.txtFax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Properties.Appearance.Options.UseFont = True
        Me.txtFax.Properties.AutoHeight = False
        Me.txtFax.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtFax.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFax.Size = New System.Drawing.Size(128, 36)
        Me.txtFax.TabIndex = 2638
        Me.txtFax.Tag = "strFax"
        Me.txtFax.ToolTipTitle = "Fax"
        '
        'txtPais
        '
        Me.txtPais.EditValue = ""
        Me.txtPais.EnterMoveNextControl = True
        Me.txtPais.Location = New System.Drawing.Point(385, 148)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.AdvancedModeOptions.Label = "País:"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPais.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPais.Size = New System.Drawing.Size(84, 36)
        Me.txtPais.TabIndex = 2634
        Me.txtPais.Tag = "strPais"
        Me.txtPais.ToolTipTitle = "País"
        '
        'LabelControl2
        '
        Me.LabelControl2.AccessibleName = "COLORSKIN"
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl2.Location = New System.Drawing.Point(1288, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(446, 184)
        Me.LabelControl2.TabIndex = 2670
        '
        'TabOperario
        '
        Me.TabOperario.Caption = "Operario"
        Me.TabOperario.Controls.Add(Me.PanelCliente)
        Me.TabOperario.ImageOptions.SvgImage = CType(resources.GetObject("TabOperario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabOperario.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabOperario.Name = "TabOperario"
        Me.TabOperario.Size = New System.Drawing.Size(1772, 210)
        '
        'panelAppMovil
        '
        Me.panelAppMovil.Controls.Add(Me.chkVtosProveedores)
        Me.panelAppMovil.Controls.Add(Me.chkCalOper)
        Me.panelAppMovil.Controls.Add(Me.chkCalEvento)
        Me.panelAppMovil.Controls.Add(Me.chkVtosClientes)
        Me.panelAppMovil.Controls.Add(Me.chkDispoMat)
        Me.panelAppMovil.Controls.Add(Me.chkEliminarFac)
        Me.panelAppMovil.Controls.Add(Me.chkCrearFac)
        Me.panelAppMovil.Controls.Add(Me.chkModificarFac)
        Me.panelAppMovil.Controls.Add(Me.chkFacturasCli)
        Me.panelAppMovil.Controls.Add(Me.chkUtilFacturacion)
        Me.panelAppMovil.Controls.Add(Me.chkUtiltesoreria)
        Me.panelAppMovil.Controls.Add(Me.chkConfigApp)
        Me.panelAppMovil.Controls.Add(Me.chkUtilComercial)
        Me.panelAppMovil.Controls.Add(Me.slueEtapaInicioCRM)
        Me.panelAppMovil.Controls.Add(Me.LabelControl113)
        Me.panelAppMovil.Controls.Add(Me.chkControlMaterialAlquilado)
        Me.panelAppMovil.Controls.Add(Me.chkEnviarMaterialAEvento)
        Me.panelAppMovil.Controls.Add(Me.CheckEdit7)
        Me.panelAppMovil.Controls.Add(Me.LabelControl64)
        Me.panelAppMovil.Controls.Add(Me.chkbEnviarAvisosSAT)
        Me.panelAppMovil.Controls.Add(Me.cmdInfoApp)
        Me.panelAppMovil.Controls.Add(Me.chkMatAlquiEventos)
        Me.panelAppMovil.Controls.Add(Me.chkDevPendientes)
        Me.panelAppMovil.Controls.Add(Me.chkSalidasPendientes)
        Me.panelAppMovil.Controls.Add(Me.chkUtilAlmacen)
        Me.panelAppMovil.Controls.Add(Me.chkEliminarPre)
        Me.panelAppMovil.Controls.Add(Me.chkCrearPre)
        Me.panelAppMovil.Controls.Add(Me.chkModificarPre)
        Me.panelAppMovil.Controls.Add(Me.chkPresupuestosCli)
        Me.panelAppMovil.Controls.Add(Me.CheckEdit3)
        Me.panelAppMovil.Controls.Add(Me.CheckEdit2)
        Me.panelAppMovil.Controls.Add(Me.CheckEdit1)
        Me.panelAppMovil.Controls.Add(Me.cboPlataformaApp)
        Me.panelAppMovil.Controls.Add(Me.chkAdminAppMovil)
        Me.panelAppMovil.Controls.Add(Me.chkModificarCP)
        Me.panelAppMovil.Controls.Add(Me.chkCRM)
        Me.panelAppMovil.Controls.Add(Me.chkControlHorario)
        Me.panelAppMovil.Controls.Add(Me.LabelControl55)
        Me.panelAppMovil.Controls.Add(Me.chkControlAsistencia)
        Me.panelAppMovil.Controls.Add(Me.txtClave)
        Me.panelAppMovil.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelAppMovil.Location = New System.Drawing.Point(0, 0)
        Me.panelAppMovil.Name = "panelAppMovil"
        Me.panelAppMovil.Size = New System.Drawing.Size(1908, 580)
        Me.panelAppMovil.TabIndex = 2264
        '
        'chkVtosProveedores
        '
        Me.chkVtosProveedores.Location = New System.Drawing.Point(1523, 187)
        Me.chkVtosProveedores.Name = "chkVtosProveedores"
        Me.chkVtosProveedores.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVtosProveedores.Properties.Appearance.Options.UseFont = True
        Me.chkVtosProveedores.Properties.AutoHeight = False
        Me.chkVtosProveedores.Properties.AutoWidth = True
        Me.chkVtosProveedores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkVtosProveedores.Properties.Caption = "Vtos Proveedores"
        Me.chkVtosProveedores.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkVtosProveedores.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVtosProveedores.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVtosProveedores.Size = New System.Drawing.Size(119, 23)
        Me.chkVtosProveedores.TabIndex = 2261
        Me.chkVtosProveedores.Tag = "bVtosPro"
        Me.chkVtosProveedores.ToolTipTitle = "Vtos Proveedores"
        Me.chkVtosProveedores.Visible = False
        '
        'chkCalOper
        '
        Me.chkCalOper.Location = New System.Drawing.Point(434, 188)
        Me.chkCalOper.Name = "chkCalOper"
        Me.chkCalOper.Properties.Appearance.Options.UseFont = True
        Me.chkCalOper.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCalOper.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkCalOper.Properties.AutoWidth = True
        Me.chkCalOper.Properties.Caption = "Calendario Operarios"
        Me.chkCalOper.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCalOper.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCalOper.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCalOper.Size = New System.Drawing.Size(138, 22)
        Me.chkCalOper.TabIndex = 1725
        Me.chkCalOper.Tag = "bCalOper"
        Me.chkCalOper.ToolTipTitle = "Calendario Operarios"
        Me.chkCalOper.Visible = False
        '
        'chkCalEvento
        '
        Me.chkCalEvento.Location = New System.Drawing.Point(434, 216)
        Me.chkCalEvento.Name = "chkCalEvento"
        Me.chkCalEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalEvento.Properties.Appearance.Options.UseFont = True
        Me.chkCalEvento.Properties.AutoHeight = False
        Me.chkCalEvento.Properties.AutoWidth = True
        Me.chkCalEvento.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkCalEvento.Properties.Caption = "Calendario Eventos C.R.M."
        Me.chkCalEvento.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCalEvento.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCalEvento.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCalEvento.Size = New System.Drawing.Size(167, 23)
        Me.chkCalEvento.TabIndex = 1726
        Me.chkCalEvento.Tag = "bCalEventoCRM"
        Me.chkCalEvento.ToolTipTitle = "Calendario Eventos C.R.M."
        Me.chkCalEvento.Visible = False
        '
        'chkVtosClientes
        '
        Me.chkVtosClientes.Location = New System.Drawing.Point(1523, 158)
        Me.chkVtosClientes.Name = "chkVtosClientes"
        Me.chkVtosClientes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVtosClientes.Properties.Appearance.Options.UseFont = True
        Me.chkVtosClientes.Properties.AutoHeight = False
        Me.chkVtosClientes.Properties.AutoWidth = True
        Me.chkVtosClientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkVtosClientes.Properties.Caption = "Vtos Clientes"
        Me.chkVtosClientes.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkVtosClientes.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVtosClientes.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVtosClientes.Size = New System.Drawing.Size(96, 23)
        Me.chkVtosClientes.TabIndex = 2260
        Me.chkVtosClientes.Tag = "bVtosCli"
        Me.chkVtosClientes.ToolTipTitle = "Vtos Clientes"
        Me.chkVtosClientes.Visible = False
        '
        'chkDispoMat
        '
        Me.chkDispoMat.Location = New System.Drawing.Point(434, 245)
        Me.chkDispoMat.Name = "chkDispoMat"
        Me.chkDispoMat.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDispoMat.Properties.Appearance.Options.UseFont = True
        Me.chkDispoMat.Properties.AutoHeight = False
        Me.chkDispoMat.Properties.AutoWidth = True
        Me.chkDispoMat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkDispoMat.Properties.Caption = "Disponibilidad de Material"
        Me.chkDispoMat.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkDispoMat.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkDispoMat.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkDispoMat.Size = New System.Drawing.Size(166, 23)
        Me.chkDispoMat.TabIndex = 1728
    End Sub

End Class
