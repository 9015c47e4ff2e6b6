Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosProve))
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
        Me.txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Proveedor:"
        Me.txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtInfoBanco.Properties.AutoHeight = False
        Me.txtInfoBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoBanco.Size = New System.Drawing.Size(227, 36)
        Me.txtInfoBanco.TabIndex = 1844
        Me.txtInfoBanco.Tag = ""
        Me.slueFormaPago.EditValue = ""
        Me.slueFormaPago.Location = New System.Drawing.Point(0, 50)
        Me.slueFormaPago.Name = "slueFormaPago"
        Me.slueFormaPago.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        Me.slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueFormaPago.Properties.Appearance.Options.UseFont = True
        Me.slueFormaPago.Properties.AutoHeight = False
        Me.slueFormaPago.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPago.Properties.NullText = ""
        Me.slueFormaPago.Properties.PopupView = Me.slueViewFormaPago
        Me.slueFormaPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormaPago.Properties.UseReadOnlyAppearance = False
        Me.slueFormaPago.Size = New System.Drawing.Size(256, 36)
        Me.slueFormaPago.TabIndex = 1838
        Me.slueFormaPago.Tag = ""
        Me.slueFormaPago.ToolTipTitle = "Código Forma de Pago"
        Me.slueViewFormaPago.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPago.Name = "slueViewFormaPago"
        Me.slueViewFormaPago.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPago.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPago.OptionsView.ShowGroupPanel = False
        Me.txtSuDocumento.EditValue = ""
        Me.txtSuDocumento.EnterMoveNextControl = True
        Me.txtSuDocumento.Location = New System.Drawing.Point(257, 0)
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
        Me.txtRealizadoPor.EditValue = ""
        Me.txtRealizadoPor.Enabled = False
        Me.txtRealizadoPor.EnterMoveNextControl = True
        Me.txtRealizadoPor.Location = New System.Drawing.Point(257, 111)
        Me.txtRealizadoPor.Name = "txtRealizadoPor"
        Me.txtRealizadoPor.Properties.AdvancedModeOptions.Label = "Realizado por:"
        Me.txtRealizadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtRealizadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtRealizadoPor.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.DimGray
        Me.txtRealizadoPor.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtRealizadoPor.Properties.AutoHeight = False
        Me.txtRealizadoPor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRealizadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRealizadoPor.Size = New System.Drawing.Size(202, 47)
        Me.txtRealizadoPor.TabIndex = 1848
        Me.txtRealizadoPor.Tag = ""
        Me.txtRealizadoPor.ToolTipTitle = "Realizado por"
        Me.slueTransportistaRec.EditValue = ""
        Me.slueTransportistaRec.Location = New System.Drawing.Point(807, 87)
        Me.slueTransportistaRec.Name = "slueTransportistaRec"
        Me.slueTransportistaRec.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTransportistaRec.Properties.Appearance.Options.UseFont = True
        Me.slueTransportistaRec.Properties.AutoHeight = False
        Me.slueTransportistaRec.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTransportistaRec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueTransportistaRec.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportistaRec.Properties.NullText = ""
        Me.slueTransportistaRec.Properties.PopupView = Me.slueViewTransportistaRec
        Me.slueTransportistaRec.Size = New System.Drawing.Size(38, 73)
        Me.slueTransportistaRec.TabIndex = 1849
        Me.slueTransportistaRec.Tag = ""
        Me.slueTransportistaRec.ToolTipTitle = "Código Transportista Recogida"
        Me.slueViewTransportistaRec.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportistaRec.Name = "slueViewTransportistaRec"
        Me.slueViewTransportistaRec.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportistaRec.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportistaRec.OptionsView.ShowGroupPanel = False
        Me.txtNumeroAux.EditValue = ""
        Me.txtNumeroAux.EnterMoveNextControl = True
        Me.txtNumeroAux.Location = New System.Drawing.Point(257, 74)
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
        Me.txtHora.EditValue = ""
        Me.txtHora.Enabled = False
        Me.txtHora.EnterMoveNextControl = True
        Me.txtHora.Location = New System.Drawing.Point(460, 111)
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
        Me.txtHora.Size = New System.Drawing.Size(48, 47)
        Me.txtHora.TabIndex = 1841
        Me.txtHora.Tag = ""
        Me.txtHora.ToolTipTitle = "Hora Realizado"
        Me.txtCif.EditValue = ""
        Me.txtCif.Enabled = False
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(257, 37)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AdvancedModeOptions.Label = "CIF:"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCif.Size = New System.Drawing.Size(134, 36)
        Me.txtCif.TabIndex = 1832
        Me.txtCif.Tag = ""
        Me.txtCif.ToolTipTitle = "C.I.F."
        Me.slueBancoCobro.EditValue = ""
        Me.slueBancoCobro.EnterMoveNextControl = True
        Me.slueBancoCobro.Location = New System.Drawing.Point(0, 124)
        Me.slueBancoCobro.Name = "slueBancoCobro"
        Me.slueBancoCobro.Properties.AccessibleName = "TEXTO"
        Me.slueBancoCobro.Properties.AdvancedModeOptions.Label = "Nuestro Banco:"
        Me.slueBancoCobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueBancoCobro.Properties.Appearance.Options.UseFont = True
        Me.slueBancoCobro.Properties.AutoHeight = False
        Me.slueBancoCobro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueBancoCobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueBancoCobro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoCobro.Properties.NullText = ""
        Me.slueBancoCobro.Properties.PopupView = Me.slueBancoCobroView
        Me.slueBancoCobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBancoCobro.Size = New System.Drawing.Size(256, 36)
        Me.slueBancoCobro.TabIndex = 1845
        Me.slueBancoCobro.Tag = ""
        Me.slueBancoCobro.ToolTipTitle = "Banco de Cobro"
        Me.slueBancoCobroView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoCobroView.Name = "slueBancoCobroView"
        Me.slueBancoCobroView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoCobroView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoCobroView.OptionsView.ShowGroupPanel = False
        Me.slueTransportista.EditValue = ""
        Me.slueTransportista.Location = New System.Drawing.Point(807, 0)
        Me.slueTransportista.Name = "slueTransportista"
        Me.slueTransportista.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueTransportista.Properties.Appearance.Options.UseFont = True
        Me.slueTransportista.Properties.AutoHeight = False
        Me.slueTransportista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueTransportista.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportista.Properties.NullText = ""
        Me.slueTransportista.Properties.PopupView = Me.slueViewTransportista
        Me.slueTransportista.Size = New System.Drawing.Size(38, 86)
        Me.slueTransportista.TabIndex = 1839
        Me.slueTransportista.Tag = ""
        Me.slueTransportista.ToolTipTitle = "Código Transportista Envío"
        Me.slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportista.Name = "slueViewTransportista"
        Me.slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportista.OptionsView.ShowGroupPanel = False
        Me.chkAlquiler.Enabled = False
        Me.chkAlquiler.Location = New System.Drawing.Point(851, 7)
        Me.chkAlquiler.Name = "chkAlquiler"
        Me.chkAlquiler.Properties.Appearance.Options.UseFont = True
        Me.chkAlquiler.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAlquiler.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAlquiler.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAlquiler.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkAlquiler.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.chkAlquiler.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.chkAlquiler.Properties.AutoWidth = True
        Me.chkAlquiler.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAlquiler.Properties.Caption = "ALQUILER"
        Me.chkAlquiler.Properties.ReadOnly = True
        Me.chkAlquiler.Size = New System.Drawing.Size(77, 22)
        Me.chkAlquiler.TabIndex = 1786
        Me.chkAlquiler.Tag = "bolAlquiler"
        Me.txtCodigo.EditValue = ""
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(392, 37)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código Proveedor:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(116, 36)
        Me.txtCodigo.TabIndex = 1831
        Me.txtCodigo.Tag = "numCdProvedor"
        Me.txtCodigo.ToolTipTitle = "Código"
        Me.txtInfoDomicilio.EditValue = ""
        Me.txtInfoDomicilio.Enabled = False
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
        Me.txtInfoDomicilio.Size = New System.Drawing.Size(227, 49)
        Me.txtInfoDomicilio.TabIndex = 1861
        Me.txtInfoDomicilio.Tag = ""
        Me.txtInfoDomicilio.ToolTipTitle = "Domicilio"
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(0, 0)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Size = New System.Drawing.Size(256, 49)
        Me.slueDomiEnvio.TabIndex = 1836
        Me.slueDomiEnvio.Tag = ""
        Me.slueDomiEnvio.ToolTipTitle = "Código Domicílio"
        Me.slueViewDomicilio.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewDomicilio.Name = "slueViewDomicilio"
        Me.slueViewDomicilio.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewDomicilio.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewDomicilio.OptionsView.ShowGroupPanel = False
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(0, 87)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.OK, "", 20, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(256, 36)
        Me.slueIdBanco.TabIndex = 1837
        Me.slueIdBanco.Tag = ""
        Me.slueIdBanco.ToolTipTitle = "Código Banco"
        Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewIdBanco.Name = "slueViewIdBanco"
        Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
        Me.LabelControl7.AccessibleName = "COLORSKIN"
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(846, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(950, 158)
        Me.LabelControl7.TabIndex = 2486
        Me.TabArticulos.Caption = "Añadir Artículos"
        Me.TabArticulos.Controls.Add(Me.PanelControl4)
        Me.TabArticulos.ImageOptions.SvgImage = CType(resources.GetObject("TabArticulos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabArticulos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabArticulos.Name = "TabArticulos"
        Me.TabArticulos.Size = New System.Drawing.Size(1757, 183)
        Me.PanelControl4.AccessibleName = ""
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.HtmlContentControl2)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1757, 183)
        Me.PanelControl4.TabIndex = 1731
        Me.HtmlContentControl2.Controls.Add(Me.PanelAltaRef)
        Me.HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        Me.HtmlContentControl2.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            vbTab & vbTab & vbTab & "<input name=""PanelAltaRef"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl2.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl2.Name = "HtmlContentControl2"
        Me.HtmlContentControl2.Size = New System.Drawing.Size(1757, 183)
        Me.HtmlContentControl2.TabIndex = 2590
        Me.HtmlContentControl2.TabStop = False
        Me.PanelAltaRef.AccessibleName = "TRANSPARENTE"
        Me.PanelAltaRef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelAltaRef.Controls.Add(Me.TabPaneInfo)
        Me.PanelAltaRef.Controls.Add(Me.picImage)
        Me.PanelAltaRef.Controls.Add(Me.PanelControl8)
        Me.PanelAltaRef.Controls.Add(Me.tnpAñadir)
        Me.PanelAltaRef.Controls.Add(Me.GrupoDiasAlq)
        Me.PanelAltaRef.Controls.Add(Me.PanelGrupos)
        Me.PanelAltaRef.Controls.Add(Me.lblInfoDtos)
        Me.PanelAltaRef.Controls.Add(Me.LabelControl10)
        Me.PanelAltaRef.Location = New System.Drawing.Point(11, 11)
        Me.PanelAltaRef.Name = "PanelAltaRef"
        Me.PanelAltaRef.Size = New System.Drawing.Size(1735, 158)
        Me.PanelAltaRef.TabIndex = 2472
        Me.TabPaneInfo.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPaneInfo.Appearance.Options.UseBorderColor = True
        Me.TabPaneInfo.Controls.Add(Me.TabDispo)
        Me.TabPaneInfo.Controls.Add(Me.TabPrecios)
        Me.TabPaneInfo.Location = New System.Drawing.Point(1298, 0)
        Me.TabPaneInfo.Name = "TabPaneInfo"
        Me.TabPaneInfo.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPaneInfo.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDispo, Me.TabPrecios})
        Me.TabPaneInfo.RegularSize = New System.Drawing.Size(452, 158)
        Me.TabPaneInfo.SelectedPage = Me.TabDispo
        Me.TabPaneInfo.Size = New System.Drawing.Size(452, 158)
        Me.TabPaneInfo.TabIndex = 2522
        Me.TabPaneInfo.Text = "TabPane2"
        Me.TabDispo.Caption = "Disponibilidad"
        Me.TabDispo.Controls.Add(Me.CtlDisponibilidad1)
        Me.TabDispo.Controls.Add(Me.lblStock)
        Me.TabDispo.Controls.Add(Me.lblInfoNoControlDisp)
        Me.TabDispo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDispo.Name = "TabDispo"
        Me.TabDispo.Size = New System.Drawing.Size(452, 117)
        Me.CtlDisponibilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDisponibilidad1.Location = New System.Drawing.Point(0, 15)
        Me.CtlDisponibilidad1.Name = "CtlDisponibilidad1"
        Me.CtlDisponibilidad1.Size = New System.Drawing.Size(452, 102)
        Me.CtlDisponibilidad1.TabIndex = 1601
        Me.lblStock.Appearance.BackColor = System.Drawing.Color.White
        Me.lblStock.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblStock.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblStock.Appearance.Options.UseBackColor = True
        Me.lblStock.Appearance.Options.UseFont = True
        Me.lblStock.Appearance.Options.UseForeColor = True
        Me.lblStock.Appearance.Options.UseTextOptions = True
        Me.lblStock.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblStock.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblStock.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblStock.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblStock.Location = New System.Drawing.Point(0, 15)
        Me.lblStock.Name = "lblStock"
        Me.lblStock.Size = New System.Drawing.Size(452, 102)
        Me.lblStock.TabIndex = 1618
        Me.lblStock.Text = "STOCK"
        Me.lblInfoNoControlDisp.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoNoControlDisp.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoNoControlDisp.Appearance.Options.UseFont = True
        Me.lblInfoNoControlDisp.Appearance.Options.UseForeColor = True
        Me.lblInfoNoControlDisp.Appearance.Options.UseTextOptions = True
        Me.lblInfoNoControlDisp.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblInfoNoControlDisp.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInfoNoControlDisp.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblInfoNoControlDisp.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInfoNoControlDisp.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.lblInfoNoControlDisp.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Horizontal
        Me.lblInfoNoControlDisp.Location = New System.Drawing.Point(0, 0)
        Me.lblInfoNoControlDisp.Name = "lblInfoNoControlDisp"
        Me.lblInfoNoControlDisp.Size = New System.Drawing.Size(258, 15)
        Me.lblInfoNoControlDisp.TabIndex = 1737
        Me.lblInfoNoControlDisp.Text = "CONTROL DE DISPONIBILIDAD DESACTIVADO"
        Me.lblInfoNoControlDisp.Visible = False
        Me.TabPrecios.Caption = "Histórico de Precios y Descuentos"
        Me.TabPrecios.Controls.Add(Me.GridHisto)
        Me.TabPrecios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPrecios.Name = "TabPrecios"
        Me.TabPrecios.Size = New System.Drawing.Size(437, 117)
        Me.GridHisto.AllowDrop = True
        Me.GridHisto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridHisto.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.First.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridHisto.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridHisto.Location = New System.Drawing.Point(0, 0)
        Me.GridHisto.MainView = Me.GridHistoView
        Me.GridHisto.Name = "GridHisto"
        Me.GridHisto.Size = New System.Drawing.Size(437, 117)
        Me.GridHisto.TabIndex = 1337
        Me.GridHisto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridHistoView})
        Me.GridHistoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridHistoBand})
        Me.GridHistoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GridHistoView.GridControl = Me.GridHisto
        Me.GridHistoView.Name = "GridHistoView"
        Me.GridHistoView.OptionsFilter.DefaultFilterEditorView = DevExpress.XtraEditors.FilterEditorViewMode.VisualAndText
        Me.GridHistoView.OptionsFind.FindDelay = 100
        Me.GridHistoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.GridHistoView.OptionsFind.SearchInPreview = True
        Me.GridHistoView.OptionsView.ShowGroupPanel = False
        Me.GridHistoBand.Name = "GridHistoBand"
        Me.GridHistoBand.VisibleIndex = 0
        Me.picImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.picImage.Location = New System.Drawing.Point(467, 36)
        Me.picImage.Name = "picImage"
        Me.picImage.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picImage.Properties.Appearance.Options.UseBackColor = True
        Me.picImage.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picImage.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picImage.Properties.ShowMenu = False
        Me.picImage.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.picImage.Size = New System.Drawing.Size(185, 124)
        Me.picImage.TabIndex = 1727
        Me.picImage.Tag = ""
        Me.picImage.Visible = False
        Me.PanelControl8.AccessibleName = ""
        Me.PanelControl8.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl8.Controls.Add(Me.slueAlmacen)
        Me.PanelControl8.Controls.Add(Me.txtPorDto)
        Me.PanelControl8.Controls.Add(Me.txtImporte)
        Me.PanelControl8.Controls.Add(Me.chkLote)
        Me.PanelControl8.Controls.Add(Me.txtReferencia)
        Me.PanelControl8.Controls.Add(Me.txtDescripcion)
        Me.PanelControl8.Controls.Add(Me.txtCantidad)
        Me.PanelControl8.Controls.Add(Me.txtPrecio)
        Me.PanelControl8.Controls.Add(Me.LabelControl11)
        Me.PanelControl8.Controls.Add(Me.cmdCancelAlta)
        Me.PanelControl8.Controls.Add(Me.btnOK)
        Me.PanelControl8.Controls.Add(Me.LabelControl12)
        Me.PanelControl8.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl8.Name = "PanelControl8"
        Me.PanelControl8.Size = New System.Drawing.Size(1293, 37)
        Me.PanelControl8.TabIndex = 1732
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.Location = New System.Drawing.Point(0, 0)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacen.Size = New System.Drawing.Size(151, 36)
        Me.slueAlmacen.TabIndex = 1734
        Me.slueAlmacen.Tag = ""
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        Me.txtPorDto.EditValue = "0"
        Me.txtPorDto.Location = New System.Drawing.Point(1104, 0)
        Me.txtPorDto.Name = "txtPorDto"
        Me.txtPorDto.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDto.Properties.AdvancedModeOptions.Label = "Dto.:"
        Me.txtPorDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtPorDto.Properties.Appearance.Options.UseFont = True
        Me.txtPorDto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDto.Properties.AutoHeight = False
        Me.txtPorDto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorDto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDto.Properties.NullText = "0"
        Me.txtPorDto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorDto.Size = New System.Drawing.Size(58, 36)
        Me.txtPorDto.TabIndex = 1724
    End Sub

End Class
