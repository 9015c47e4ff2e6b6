Partial Class frmClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientes))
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
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        '
        'slueBancoCobro
        '
        Me.slueBancoCobro.Name = "slueBancoCobro"
        Me.slueBancoCobro.Properties.AccessibleName = "TEXTO"
        Me.slueBancoCobro.Properties.AdvancedModeOptions.Label = "Nuestro Banco:"
        Me.slueBancoCobro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueBancoCobro.Properties.Appearance.Options.UseFont = True
        Me.slueBancoCobro.Properties.AutoHeight = False
        Me.slueBancoCobro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueBancoCobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoCobro.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoCobro.Properties.NullText = ""
        Me.slueBancoCobro.Properties.PopupView = Me.slueBancoCobroView
        Me.slueBancoCobro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueBancoCobro.Size = New System.Drawing.Size(505, 36)
        Me.slueBancoCobro.TabIndex = 2595
        Me.slueBancoCobro.Tag = "strBancoCobro"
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
        'txtInfoBanco
        '
        Me.txtInfoBanco.EditValue = ""
        Me.txtInfoBanco.Enabled = False
        Me.txtInfoBanco.EnterMoveNextControl = True
        Me.txtInfoBanco.Location = New System.Drawing.Point(0, 185)
        Me.txtInfoBanco.Name = "txtInfoBanco"
        Me.txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoBanco.Properties.AccessibleName = ""
        Me.txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Cliente:"
        Me.txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtInfoBanco.Properties.AutoHeight = False
        Me.txtInfoBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoBanco.Size = New System.Drawing.Size(474, 36)
        Me.txtInfoBanco.TabIndex = 2620
        Me.txtInfoBanco.Tag = ""
        '
        'slueIdBanco
        '
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(0, 185)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(505, 36)
        Me.slueIdBanco.TabIndex = 2619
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
        'txtMovil
        '
        Me.txtMovil.EditValue = ""
        Me.txtMovil.EnterMoveNextControl = True
        Me.txtMovil.Location = New System.Drawing.Point(169, 259)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.AdvancedModeOptions.Label = "Móvil:"
        Me.txtMovil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovil.Properties.Appearance.Options.UseFont = True
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMovil.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtMovil.Size = New System.Drawing.Size(167, 36)
        Me.txtMovil.TabIndex = 2593
        Me.txtMovil.Tag = "strMovil"
        Me.txtMovil.ToolTipTitle = "Móvil"
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(0, 222)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(505, 36)
        Me.txtEmail.TabIndex = 2589
        Me.txtEmail.Tag = "strEmail"
        Me.txtEmail.ToolTipTitle = "E-mail"
        '
        'HtmlContentControl8
        '
        Me.HtmlContentControl8.Controls.Add(Me.PanelNotas)
        Me.HtmlContentControl8.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl8.HtmlTemplate.Styles = resources.GetString("HtmlContentControl8.HtmlTemplate.Styles")
        Me.HtmlContentControl8.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & _
    "<input name=""PanelNotas"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl8.Location = New System.Drawing.Point(3, 380)
        Me.HtmlContentControl8.Name = "HtmlContentControl8"
        Me.HtmlContentControl8.Size = New System.Drawing.Size(1884, 255)
        Me.HtmlContentControl8.TabIndex = 2636
        '
        'PanelNotas
        '
        Me.PanelNotas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelNotas.Controls.Add(Me.memNotas)
        Me.PanelNotas.Controls.Add(Me.SimpleButton1)
        Me.PanelNotas.Controls.Add(Me.CtlGraficoRef1)
        Me.PanelNotas.Controls.Add(Me.memUltvisita)
        Me.PanelNotas.Controls.Add(Me.memConfidencial)
        Me.PanelNotas.Location = New System.Drawing.Point(11, 11)
        Me.PanelNotas.Name = "PanelNotas"
        Me.PanelNotas.Size = New System.Drawing.Size(1862, 220)
        Me.PanelNotas.TabIndex = 2472
        '
        'memNotas
        '
        Me.memNotas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.memNotas.Location = New System.Drawing.Point(966, 0)
        Me.memNotas.Name = "memNotas"
        Me.memNotas.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Properties.AdvancedModeOptions.Label = "Notas Automáticas en los Documentos:"
        Me.memNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memNotas.Properties.Appearance.Options.UseFont = True
        Me.memNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotas.Size = New System.Drawing.Size(516, 220)
        Me.memNotas.TabIndex = 1379
        Me.memNotas.Tag = "strNotas"
        Me.memNotas.ToolTipTitle = "Observaciones"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(154, 71)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(101, 36)
        Me.SimpleButton1.TabIndex = 2590
        Me.SimpleButton1.Text = "SimpleButton1"
        Me.SimpleButton1.Visible = False
        '
        'CtlGraficoRef1
        '
        Me.CtlGraficoRef1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtlGraficoRef1.Location = New System.Drawing.Point(1482, 0)
        Me.CtlGraficoRef1.Name = "CtlGraficoRef1"
        Me.CtlGraficoRef1.Size = New System.Drawing.Size(380, 220)
        Me.CtlGraficoRef1.TabIndex = 1657
        '
        'memUltvisita
        '
        Me.memUltvisita.Dock = System.Windows.Forms.DockStyle.Left
        Me.memUltvisita.Location = New System.Drawing.Point(483, 0)
        Me.memUltvisita.Name = "memUltvisita"
        Me.memUltvisita.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memUltvisita.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memUltvisita.Properties.AdvancedModeOptions.Label = "Notas Última Visita:"
        Me.memUltvisita.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memUltvisita.Properties.Appearance.Options.UseFont = True
        Me.memUltvisita.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memUltvisita.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memUltvisita.Size = New System.Drawing.Size(483, 220)
        Me.memUltvisita.TabIndex = 1377
        Me.memUltvisita.Tag = "strUltvisita"
        Me.memUltvisita.ToolTipTitle = "Anotaciones Última Visita"
        '
        'memConfidencial
        '
        Me.memConfidencial.Dock = System.Windows.Forms.DockStyle.Left
        Me.memConfidencial.Location = New System.Drawing.Point(0, 0)
        Me.memConfidencial.Name = "memConfidencial"
        Me.memConfidencial.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memConfidencial.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memConfidencial.Properties.AdvancedModeOptions.Label = "Información Confidencial:"
        Me.memConfidencial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memConfidencial.Properties.Appearance.Options.UseFont = True
        Me.memConfidencial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memConfidencial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memConfidencial.Size = New System.Drawing.Size(483, 220)
        Me.memConfidencial.TabIndex = 1378
        Me.memConfidencial.Tag = "strConfidencial"
        Me.memConfidencial.ToolTipTitle = "Información Confidencial"
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.PanelClasifica)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = resources.GetString("HtmlContentControl1.HtmlTemplate.Template")
        Me.HtmlContentControl1.Location = New System.Drawing.Point(536, 3)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(343, 371)
        Me.HtmlContentControl1.TabIndex = 2631
        Me.HtmlContentControl1.TabStop = False
        '
        'PanelClasifica
        '
        Me.PanelClasifica.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelClasifica.Controls.Add(Me.txtPortes)
        Me.PanelClasifica.Controls.Add(Me.slueFormaPago)
        Me.PanelClasifica.Controls.Add(Me.slueTransportista)
        Me.PanelClasifica.Controls.Add(Me.slueRepresentante)
        Me.PanelClasifica.Controls.Add(Me.slueTipoCli)
        Me.PanelClasifica.Controls.Add(Me.slueAlmacen)
        Me.PanelClasifica.Controls.Add(Me.slueGrupos)
        Me.PanelClasifica.Controls.Add(Me.slueClasi)
        Me.PanelClasifica.Controls.Add(Me.txtWeb)
        Me.PanelClasifica.Location = New System.Drawing.Point(11, 27)
        Me.PanelClasifica.Name = "PanelClasifica"
        Me.PanelClasifica.Size = New System.Drawing.Size(321, 332)
        Me.PanelClasifica.TabIndex = 2472
        '
        'txtPortes
        '
        Me.txtPortes.EditValue = ""
        Me.txtPortes.EnterMoveNextControl = True
        Me.txtPortes.Location = New System.Drawing.Point(0, 259)
        Me.txtPortes.Name = "txtPortes"
        Me.txtPortes.Properties.AccessibleName = "Importe"
        Me.txtPortes.Properties.AdvancedModeOptions.Label = "Portes Fijos:"
        Me.txtPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortes.Properties.Appearance.Options.UseFont = True
        Me.txtPortes.Properties.AutoHeight = False
        Me.txtPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPortes.Properties.Mask.BeepOnError = True
        Me.txtPortes.Properties.MaskSettings.Set("mask", "c")
        Me.txtPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPortes.Properties.ValidateOnEnterKey = True
        Me.txtPortes.Size = New System.Drawing.Size(321, 36)
        Me.txtPortes.TabIndex = 2620
        Me.txtPortes.Tag = "numPortes"
        Me.txtPortes.ToolTipTitle = "Portes"
        '
        'slueFormaPago
        '
        Me.slueFormaPago.EditValue = ""
        Me.slueFormaPago.EnterMoveNextControl = True
        Me.slueFormaPago.Location = New System.Drawing.Point(0, 0)
        Me.slueFormaPago.Name = "slueFormaPago"
        Me.slueFormaPago.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        Me.slueFormaPago.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueFormaPago.Properties.Appearance.Options.UseFont = True
        Me.slueFormaPago.Properties.AutoHeight = False
        Me.slueFormaPago.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormaPago.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", 20, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueFormaPago.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPago.Properties.NullText = ""
        Me.slueFormaPago.Properties.PopupView = Me.slueViewFormaPago
        Me.slueFormaPago.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormaPago.Size = New System.Drawing.Size(321, 36)
        Me.slueFormaPago.TabIndex = 2593
        Me.slueFormaPago.Tag = "numCdFormaPago"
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
        'slueTransportista
        '
        Me.slueTransportista.EditValue = ""
        Me.slueTransportista.EnterMoveNextControl = True
        Me.slueTransportista.Location = New System.Drawing.Point(0, 37)
        Me.slueTransportista.Name = "slueTransportista"
        Me.slueTransportista.Properties.AdvancedModeOptions.Label = "Transporte:"
        Me.slueTransportista.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTransportista.Properties.Appearance.Options.UseFont = True
        Me.slueTransportista.Properties.AutoHeight = False
        Me.slueTransportista.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportista.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportista.Properties.NullText = ""
        Me.slueTransportista.Properties.PopupView = Me.slueViewTransportista
        Me.slueTransportista.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTransportista.Size = New System.Drawing.Size(321, 36)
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
        Me.slueRepresentante.Size = New System.Drawing.Size(321, 36)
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
        'slueTipoCli
        '
        Me.slueTipoCli.EditValue = ""
        Me.slueTipoCli.EnterMoveNextControl = True
        Me.slueTipoCli.Location = New System.Drawing.Point(0, 111)
        Me.slueTipoCli.Name = "slueTipoCli"
        Me.slueTipoCli.Properties.AdvancedModeOptions.Label = "Tipo de Cliente:"
        Me.slueTipoCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoCli.Properties.Appearance.Options.UseFont = True
        Me.slueTipoCli.Properties.AutoHeight = False
        Me.slueTipoCli.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoCli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", 20, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueTipoCli.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoCli.Properties.NullText = ""
        Me.slueTipoCli.Properties.PopupView = Me.slueViewTipoCli
        Me.slueTipoCli.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoCli.Size = New System.Drawing.Size(321, 36)
        Me.slueTipoCli.TabIndex = 2599
        Me.slueTipoCli.Tag = "numCdTipoCliente"
        Me.slueTipoCli.ToolTipTitle = "Código Tipo Cliente"
        '
        'slueViewTipoCli
        '
        Me.slueViewTipoCli.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoCli.Name = "slueViewTipoCli"
        Me.slueViewTipoCli.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoCli.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoCli.OptionsView.ShowGroupPanel = False
        '
        'slueAlmacen
        '
        Me.slueAlmacen.EditValue = ""
        Me.slueAlmacen.EnterMoveNextControl = True
        Me.slueAlmacen.Location = New System.Drawing.Point(0, 222)
        Me.slueAlmacen.Name = "slueAlmacen"
        Me.slueAlmacen.Properties.AdvancedModeOptions.Label = "Almacén:"
        Me.slueAlmacen.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueAlmacen.Properties.Appearance.Options.UseFont = True
        Me.slueAlmacen.Properties.AutoHeight = False
        Me.slueAlmacen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAlmacen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacen.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueAlmacen.Properties.NullText = ""
        Me.slueAlmacen.Properties.PopupView = Me.slueViewAlmacen
        Me.slueAlmacen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAlmacen.Size = New System.Drawing.Size(321, 36)
        Me.slueAlmacen.TabIndex = 2601
        Me.slueAlmacen.Tag = "numCdAlmacen"
        Me.slueAlmacen.ToolTipTitle = "Código Almacen"
        '
        'slueViewAlmacen
        '
        Me.slueViewAlmacen.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacen.Name = "slueViewAlmacen"
        Me.slueViewAlmacen.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacen.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacen.OptionsView.ShowGroupPanel = False
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = ""
        Me.slueGrupos.EnterMoveNextControl = True
        Me.slueGrupos.Location = New System.Drawing.Point(0, 148)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.AdvancedModeOptions.Label = "Grupos Documentos:"
        Me.slueGrupos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupos.Properties.Appearance.Options.UseFont = True
        Me.slueGrupos.Properties.AutoHeight = False
        Me.slueGrupos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", 20, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueGrupos.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueViewGrupos
        Me.slueGrupos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupos.Size = New System.Drawing.Size(321, 36)
        Me.slueGrupos.TabIndex = 2598
        Me.slueGrupos.Tag = "numCdGrupo"
        Me.slueGrupos.ToolTipTitle = "Código Grupo"
        '
        'slueViewGrupos
        '
        Me.slueViewGrupos.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupos.Name = "slueViewGrupos"
        Me.slueViewGrupos.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupos.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupos.OptionsView.ShowGroupPanel = False
        '
        'slueClasi
        '
        Me.slueClasi.EditValue = ""
        Me.slueClasi.EnterMoveNextControl = True
        Me.slueClasi.Location = New System.Drawing.Point(0, 185)
        Me.slueClasi.Name = "slueClasi"
        Me.slueClasi.Properties.AdvancedModeOptions.Label = "Clasificación:"
        Me.slueClasi.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueClasi.Properties.Appearance.Options.UseFont = True
        Me.slueClasi.Properties.AutoHeight = False
        Me.slueClasi.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueClasi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", 20, True, True, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.slueClasi.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueClasi.Properties.NullText = ""
        Me.slueClasi.Properties.PopupView = Me.slueViewClasi
        Me.slueClasi.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueClasi.Size = New System.Drawing.Size(321, 36)
        Me.slueClasi.TabIndex = 2600
        Me.slueClasi.Tag = "numCdClasifica"
        Me.slueClasi.ToolTipTitle = "Código Clasificación"
        '
        'slueViewClasi
        '
        Me.slueViewClasi.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewClasi.Name = "slueViewClasi"
        Me.slueViewClasi.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewClasi.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewClasi.OptionsView.ShowGroupPanel = False
        '
        'txtWeb
        '
        Me.txtWeb.EditValue = ""
        Me.txtWeb.EnterMoveNextControl = True
        Me.txtWeb.Location = New System.Drawing.Point(0, 296)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Properties.AdvancedModeOptions.Label = "Página WEB:"
        Me.txtWeb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Properties.Appearance.Options.UseFont = True
        Me.txtWeb.Properties.AutoHeight = False
        Me.txtWeb.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtWeb.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtWeb.Size = New System.Drawing.Size(321, 36)
        Me.txtWeb.TabIndex = 2590
        Me.txtWeb.Tag = "strWEB"
        Me.txtWeb.ToolTipTitle = "Página WEB"
        '
        'HtmlContentControl7
        '
        Me.HtmlContentControl7.Controls.Add(Me.PanelConta)
        Me.HtmlContentControl7.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl7.HtmlTemplate.Styles = resources.GetString("HtmlContentControl7.HtmlTemplate.Styles")
        Me.HtmlContentControl7.HtmlTemplate.Template = resources.GetString("HtmlContentControl7.HtmlTemplate.Template")
        Me.HtmlContentControl7.Location = New System.Drawing.Point(1620, 3)
        Me.HtmlContentControl7.Name = "HtmlContentControl7"
        Me.HtmlContentControl7.Size = New System.Drawing.Size(267, 371)
        Me.HtmlContentControl7.TabIndex = 2635
        Me.HtmlContentControl7.TabStop = False
        '
        'PanelConta
        '
        Me.PanelConta.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelConta.Controls.Add(Me.slueTipoIva)
        Me.PanelConta.Controls.Add(Me.cboRegiIva)
        Me.PanelConta.Controls.Add(Me.txtCtaContable)
        Me.PanelConta.Controls.Add(Me.chkNoModelo347)
        Me.PanelConta.Controls.Add(Me.txtPorRetencion)
        Me.PanelConta.Controls.Add(Me.chkMonoIva)
        Me.PanelConta.Controls.Add(Me.txtPorRecFin)
        Me.PanelConta.Controls.Add(Me.LabelControl3)
        Me.PanelConta.Location = New System.Drawing.Point(11, 27)
        Me.PanelConta.Name = "PanelConta"
        Me.PanelConta.Size = New System.Drawing.Size(245, 332)
        Me.PanelConta.TabIndex = 2472
        '
        'slueTipoIva
        '
        Me.slueTipoIva.EditValue = ""
        Me.slueTipoIva.EnterMoveNextControl = True
        Me.slueTipoIva.Location = New System.Drawing.Point(0, 0)
        Me.slueTipoIva.Name = "slueTipoIva"
        Me.slueTipoIva.Properties.AdvancedModeOptions.Label = "Tipo de IVA:"
        Me.slueTipoIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueTipoIva.Properties.Appearance.Options.UseFont = True
        Me.slueTipoIva.Properties.AutoHeight = False
        Me.slueTipoIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueTipoIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIva.Properties.NullText = ""
        Me.slueTipoIva.Properties.PopupView = Me.slueViewTipoIva
        Me.slueTipoIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueTipoIva.Size = New System.Drawing.Size(245, 36)
        Me.slueTipoIva.TabIndex = 50
        Me.slueTipoIva.Tag = "numTipoIva"
        Me.slueTipoIva.ToolTipTitle = "Código Tipo de IVA"
        '
        'slueViewTipoIva
        '
        Me.slueViewTipoIva.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIva.Name = "slueViewTipoIva"
        Me.slueViewTipoIva.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIva.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIva.OptionsView.ShowGroupPanel = False
        '
        'cboRegiIva
        '
        Me.cboRegiIva.EditValue = ""
        Me.cboRegiIva.Location = New System.Drawing.Point(0, 37)
        Me.cboRegiIva.Name = "cboRegiIva"
        Me.cboRegiIva.Properties.AdvancedModeOptions.Label = "Régimen:"
        Me.cboRegiIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRegiIva.Properties.Appearance.Options.UseFont = True
        Me.cboRegiIva.Properties.AutoHeight = False
        Me.cboRegiIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboRegiIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIva.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cboRegiIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboRegiIva.Size = New System.Drawing.Size(245, 36)
        Me.cboRegiIva.TabIndex = 52
        Me.cboRegiIva.Tag = "strRegiIva"
        Me.cboRegiIva.ToolTipTitle = "Mes de no Pago"
        '
        'txtCtaContable
        '
        Me.txtCtaContable.EditValue = ""
        Me.txtCtaContable.Enabled = False
        Me.txtCtaContable.EnterMoveNextControl = True
        Me.txtCtaContable.Location = New System.Drawing.Point(0, 74)
        Me.txtCtaContable.Name = "txtCtaContable"
        Me.txtCtaContable.Properties.AdvancedModeOptions.Label = "Cuenta Contable:"
        Me.txtCtaContable.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaContable.Properties.Appearance.Options.UseFont = True
        Me.txtCtaContable.Properties.AutoHeight = False
        Me.txtCtaContable.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaContable.Properties.ReadOnly = True
        Me.txtCtaContable.Size = New System.Drawing.Size(245, 36)
        Me.txtCtaContable.TabIndex = 357
        Me.txtCtaContable.Tag = "strCtaContable"
        Me.txtCtaContable.ToolTipTitle = "Cuenta Contable"
        '
        'chkNoModelo347
        '
        Me.chkNoModelo347.Location = New System.Drawing.Point(0, 185)
        Me.chkNoModelo347.Name = "chkNoModelo347"
        Me.chkNoModelo347.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoModelo347.Properties.Appearance.Options.UseFont = True
        Me.chkNoModelo347.Properties.AutoHeight = False
        Me.chkNoModelo347.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkNoModelo347.Properties.Caption = "No Incluir en el Modelo 347"
        Me.chkNoModelo347.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkNoModelo347.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkNoModelo347.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkNoModelo347.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoModelo347.Size = New System.Drawing.Size(245, 29)
        Me.chkNoModelo347.TabIndex = 1736

    End Sub

End Class
