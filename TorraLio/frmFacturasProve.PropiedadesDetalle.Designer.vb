Partial Class frmFacturasProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim EditorButtonImageOptions15 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions16 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject25 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject26 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject27 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject28 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturasProve))
        Me.deFDevolucion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deFDevolucion.Properties.UseReadOnlyAppearance = False
        Me.deFDevolucion.Size = New System.Drawing.Size(98, 36)
        Me.deFDevolucion.TabIndex = 1741
        Me.deFDevolucion.Tag = ""
        Me.deFDevolucion.ToolTipTitle = "Fecha Devolución"
        Me.txtIdEvento.EditValue = "0"
        Me.txtIdEvento.Enabled = False
        Me.txtIdEvento.EnterMoveNextControl = True
        Me.txtIdEvento.Location = New System.Drawing.Point(371, 88)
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
        'chkImpreso
        '
        Me.chkImpreso.Enabled = False
        Me.chkImpreso.Location = New System.Drawing.Point(838, 0)
        Me.chkImpreso.Name = "chkImpreso"
        Me.chkImpreso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkImpreso.Properties.Appearance.Options.UseFont = True
        Me.chkImpreso.Properties.Appearance.Options.UseTextOptions = True
        Me.chkImpreso.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkImpreso.Properties.AutoHeight = False
        Me.chkImpreso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkImpreso.Properties.Caption = "Documento Impreso"
        Me.chkImpreso.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkImpreso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkImpreso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkImpreso.Properties.ReadOnly = True
        Me.chkImpreso.Size = New System.Drawing.Size(135, 29)
        Me.chkImpreso.TabIndex = 1139
        Me.chkImpreso.Tag = ""
        Me.chkImpreso.ToolTipTitle = "Documento Impreso"
        Me.chkImpreso.Visible = False
        '
        'chkEnviado
        '
        Me.chkEnviado.Enabled = False
        Me.chkEnviado.Location = New System.Drawing.Point(838, 36)
        Me.chkEnviado.Name = "chkEnviado"
        Me.chkEnviado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkEnviado.Properties.Appearance.Options.UseFont = True
        Me.chkEnviado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEnviado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkEnviado.Properties.AutoHeight = False
        Me.chkEnviado.Properties.Caption = "Enviado por Email"
        Me.chkEnviado.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkEnviado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkEnviado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkEnviado.Properties.ReadOnly = True
        Me.chkEnviado.Size = New System.Drawing.Size(135, 29)
        Me.chkEnviado.TabIndex = 1397
        Me.chkEnviado.Tag = ""
        Me.chkEnviado.ToolTipTitle = "Enviado por Email"
        Me.chkEnviado.Visible = False
        '
        'LabelControl14
        '
        Me.LabelControl14.AccessibleName = "COLORSKIN"
        Me.LabelControl14.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl14.Appearance.Options.UseFont = True
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl14.Location = New System.Drawing.Point(833, 0)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(145, 160)
        Me.LabelControl14.TabIndex = 2490
        '
        'ddOpciones
        '
        Me.ddOpciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ddOpciones.Appearance.Options.UseFont = True
        Me.ddOpciones.DropDownControl = Me.PopupMenu1
        Me.ddOpciones.ImageOptions.SvgImage = CType(resources.GetObject("ddOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ddOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.ddOpciones.Location = New System.Drawing.Point(1588, 3)
        Me.ddOpciones.Name = "ddOpciones"
        Me.ddOpciones.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.ddOpciones.Size = New System.Drawing.Size(132, 36)
        Me.ddOpciones.TabIndex = 2481
        Me.ddOpciones.Text = "Opciones"
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl3.Location = New System.Drawing.Point(833, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(889, 160)
        Me.LabelControl3.TabIndex = 2485
        '
        'TabDatos
        '
        Me.TabDatos.Caption = "Datos"
        Me.TabDatos.Controls.Add(Me.PanelDoc)
        Me.TabDatos.ImageOptions.SvgImage = CType(resources.GetObject("TabDatos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDatos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDatos.Name = "TabDatos"
        Me.TabDatos.Size = New System.Drawing.Size(1744, 183)
        '
        'PanelDoc
        '
        Me.PanelDoc.AccessibleName = ""
        Me.PanelDoc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDoc.Controls.Add(Me.HtmlContentControl1)
        Me.PanelDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDoc.Location = New System.Drawing.Point(0, 0)
        Me.PanelDoc.Name = "PanelDoc"
        Me.PanelDoc.Size = New System.Drawing.Size(1744, 183)
        Me.PanelDoc.TabIndex = 2508
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.PanelDatos)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelDatos"" class=""posicionPanelc" &
    "ontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl1.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(1744, 183)
        Me.HtmlContentControl1.TabIndex = 2589
        Me.HtmlContentControl1.TabStop = False
        '
        'PanelDatos
        '
        Me.PanelDatos.AccessibleName = "TRANSPARENTE"
        Me.PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatos.Controls.Add(Me.cboMesNcobro)
        Me.PanelDatos.Controls.Add(Me.txtDiasCobro2)
        Me.PanelDatos.Controls.Add(Me.txtInfoBanco)
        Me.PanelDatos.Controls.Add(Me.txtDiasCobro1)
        Me.PanelDatos.Controls.Add(Me.slueFormaPago)
        Me.PanelDatos.Controls.Add(Me.txtRecogida)
        Me.PanelDatos.Controls.Add(Me.txtRealizadoPor)
        Me.PanelDatos.Controls.Add(Me.slueTransportistaRec)
        Me.PanelDatos.Controls.Add(Me.txtNumeroAux)
        Me.PanelDatos.Controls.Add(Me.txtEnvio)
        Me.PanelDatos.Controls.Add(Me.txtHora)
        Me.PanelDatos.Controls.Add(Me.txtCif)
        Me.PanelDatos.Controls.Add(Me.slueBancoCobro)
        Me.PanelDatos.Controls.Add(Me.slueTransportista)
        Me.PanelDatos.Controls.Add(Me.chkAlquiler)
        Me.PanelDatos.Controls.Add(Me.txtCodigo)
        Me.PanelDatos.Controls.Add(Me.txtInfoDomicilio)
        Me.PanelDatos.Controls.Add(Me.slueDomiEnvio)
        Me.PanelDatos.Controls.Add(Me.slueIdBanco)
        Me.PanelDatos.Controls.Add(Me.LabelControl7)
        Me.PanelDatos.Location = New System.Drawing.Point(11, 11)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(1722, 158)
        Me.PanelDatos.TabIndex = 2472
        '
        'txtInfoBanco
        '
        Me.txtInfoBanco.EditValue = ""
        Me.txtInfoBanco.Enabled = False
        Me.txtInfoBanco.EnterMoveNextControl = True
        Me.txtInfoBanco.Location = New System.Drawing.Point(0, 87)
        Me.txtInfoBanco.Name = "txtInfoBanco"
        Me.txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoBanco.Properties.AccessibleName = ""
        Me.txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Proveedor:"
        Me.txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtInfoBanco.Properties.AutoHeight = False
        Me.txtInfoBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoBanco.Size = New System.Drawing.Size(227, 36)
        Me.txtInfoBanco.TabIndex = 1844
        Me.txtInfoBanco.Tag = ""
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
        '
        'slueViewFormaPago
        '
        Me.slueViewFormaPago.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPago.Name = "slueViewFormaPago"
        Me.slueViewFormaPago.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPago.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPago.OptionsView.ShowGroupPanel = False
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
        'txtRealizadoPor
        '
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
        Me.slueTransportistaRec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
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
        Me.txtNumeroAux.Location = New System.Drawing.Point(257, 37)
        Me.txtNumeroAux.Name = "txtNumeroAux"
        Me.txtNumeroAux.Properties.AdvancedModeOptions.Label = "Número Auxiliar:"
        Me.txtNumeroAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNumeroAux.Properties.Appearance.Options.UseFont = True
        Me.txtNumeroAux.Properties.AutoHeight = False
        Me.txtNumeroAux.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumeroAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumeroAux.Properties.UseReadOnlyAppearance = False
        Me.txtNumeroAux.Size = New System.Drawing.Size(251, 73)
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
        'txtHora
        '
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
        '
        'txtCif
        '
        Me.txtCif.EditValue = ""
        Me.txtCif.Enabled = False
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(257, 0)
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
        '
        'slueBancoCobro
        '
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
        '
        'slueBancoCobroView
        '
        Me.slueBancoCobroView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoCobroView.Name = "slueBancoCobroView"
        Me.slueBancoCobroView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoCobroView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoCobroView.OptionsView.ShowGroupPanel = False
        '
        'slueTransportista
        '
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
        '
        'slueViewTransportista
        '
        Me.slueViewTransportista.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportista.Name = "slueViewTransportista"
        Me.slueViewTransportista.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportista.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportista.OptionsView.ShowGroupPanel = False
        '
        'chkAlquiler
        '
        Me.chkAlquiler.Enabled = False
        Me.chkAlquiler.Location = New System.Drawing.Point(1128, 7)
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
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = ""
        Me.txtCodigo.Enabled = False
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(392, 0)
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
        '
        'txtInfoDomicilio
        '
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
        '
        'slueDomiEnvio
        '
        Me.slueDomiEnvio.EditValue = ""
        Me.slueDomiEnvio.Location = New System.Drawing.Point(0, 0)
        Me.slueDomiEnvio.Name = "slueDomiEnvio"
        Me.slueDomiEnvio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueDomiEnvio.Properties.Appearance.Options.UseFont = True
        Me.slueDomiEnvio.Properties.AutoHeight = False
        Me.slueDomiEnvio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueDomiEnvio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions15, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueDomiEnvio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueDomiEnvio.Properties.NullText = ""
        Me.slueDomiEnvio.Properties.PopupView = Me.slueViewDomicilio
        Me.slueDomiEnvio.Properties.ShowClearButton = False
        Me.slueDomiEnvio.Size = New System.Drawing.Size(256, 49)
        Me.slueDomiEnvio.TabIndex = 1836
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
        'slueIdBanco
        '
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(0, 87)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", 20, True, True, False, EditorButtonImageOptions16, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject25, SerializableAppearanceObject26, SerializableAppearanceObject27, SerializableAppearanceObject28, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(256, 36)
        Me.slueIdBanco.TabIndex = 1837
        Me.slueIdBanco.Tag = ""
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
        'LabelControl7
        '
        Me.LabelControl7.AccessibleName = "COLORSKIN"
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(846, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(950, 158)
        Me.LabelControl7.TabIndex = 2486
        '
        'TabArticulos
        '
        Me.TabArticulos.Caption = "Añadir Artículos"
        Me.TabArticulos.Controls.Add(Me.PanelControl4)
        Me.TabArticulos.ImageOptions.SvgImage = CType(resources.GetObject("TabArticulos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabArticulos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabArticulos.Name = "TabArticulos"
        Me.TabArticulos.Size = New System.Drawing.Size(1744, 183)
        '
        'PanelControl4
        '
        Me.PanelControl4.AccessibleName = ""
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.HtmlContentControl2)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(1744, 183)
        Me.PanelControl4.TabIndex = 1731
        '
        'HtmlContentControl2
        '
        Me.HtmlContentControl2.Controls.Add(Me.PanelAltaRef)
        Me.HtmlContentControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl2.HtmlTemplate.Styles = resources.GetString("HtmlContentControl2.HtmlTemplate.Styles")
        Me.HtmlContentControl2.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & _
    vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input n" &
    "ame=""PanelAltaRef"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl2.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl2.Name = "HtmlContentControl2"
        Me.HtmlContentControl2.Size = New System.Drawing.Size(1744, 183)
        Me.HtmlContentControl2.TabIndex = 2590
        Me.HtmlContentControl2.TabStop = False
        '
        'PanelAltaRef
        '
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
        Me.PanelAltaRef.Size = New System.Drawing.Size(1722, 158)
        Me.PanelAltaRef.TabIndex = 2472
        '
        'TabPaneInfo
        '
        Me.TabPaneInfo.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabPaneInfo.Appearance.Options.UseBorderColor = True

    End Sub

End Class
