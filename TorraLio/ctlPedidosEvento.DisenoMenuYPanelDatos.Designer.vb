Partial Class ctlPedidosEvento
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPedidosEvento))
        Me.memObservaciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservaciones.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.memObservaciones.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservaciones.Size = New System.Drawing.Size(455, 50)
        Me.memObservaciones.TabIndex = 1131
        Me.memObservaciones.Tag = ""
        Me.memObservaciones.ToolTipTitle = "Evento"
        Me.LabelControl13.AccessibleName = "COLORSKIN"
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(357, 51)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(98, 36)
        Me.LabelControl13.TabIndex = 2489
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
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdFicha), New DevExpress.XtraBars.LinkPersistInfo(Me.nbCambioEmpresa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCambiarSerie), New DevExpress.XtraBars.LinkPersistInfo(Me.nbDuplicarDoc), New DevExpress.XtraBars.LinkPersistInfo(Me.nbActuNomCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAnularPendientes), New DevExpress.XtraBars.LinkPersistInfo(Me.nbInformes), New DevExpress.XtraBars.LinkPersistInfo(Me.nbVinculos), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdActuCondiciones), New DevExpress.XtraBars.LinkPersistInfo(Me.bbDocDeDoc)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'cmdFicha
        '
        Me.cmdFicha.Caption = "Abrir Ficha del Cliente"
        Me.cmdFicha.Id = 24
        Me.cmdFicha.ImageOptions.SvgImage = CType(resources.GetObject("cmdFicha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFicha.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdFicha.ItemAppearance.Normal.Options.UseFont = True
        Me.cmdFicha.Name = "cmdFicha"
        '
        'nbInformes
        '
        Me.nbInformes.Caption = "Informes y Listados de Pedidos"
        Me.nbInformes.Id = 29
        Me.nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInformes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbInformes.ItemAppearance.Normal.Options.UseFont = True
        Me.nbInformes.Name = "nbInformes"
        '
        'nbVinculos
        '
        Me.nbVinculos.Caption = "Documentos Vinculados a este Pedido"
        Me.nbVinculos.Id = 30
        Me.nbVinculos.ImageOptions.SvgImage = CType(resources.GetObject("nbVinculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVinculos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVinculos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbVinculos.ItemAppearance.Normal.Options.UseFont = True
        Me.nbVinculos.Name = "nbVinculos"
        '
        'cmdActuCondiciones
        '
        Me.cmdActuCondiciones.Caption = "Actualizar Condiciones de Precio y Descuento del Cliente"
        Me.cmdActuCondiciones.Id = 31
        Me.cmdActuCondiciones.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuCondiciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuCondiciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuCondiciones.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdActuCondiciones.ItemAppearance.Normal.Options.UseFont = True
        Me.cmdActuCondiciones.Name = "cmdActuCondiciones"
        '
        'bbDocDeDoc
        '
        Me.bbDocDeDoc.Caption = "Incluir Presupuestos"
        Me.bbDocDeDoc.Id = 33
        Me.bbDocDeDoc.ImageOptions.SvgImage = CType(resources.GetObject("bbDocDeDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbDocDeDoc.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbDocDeDoc.ItemAppearance.Normal.Options.UseFont = True
        Me.bbDocDeDoc.Name = "bbDocDeDoc"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnCambiarSerie, Me.nbDuplicarDoc, Me.cmdFicha, Me.nbCambioEmpresa, Me.nbActuNomCliente, Me.nbInformes, Me.nbVinculos, Me.cmdActuCondiciones, Me.cmdAnularPendientes, Me.bbDocDeDoc})
        Me.BarManager1.MaxItemId = 34
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(1984, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 789)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1984, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 789)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1984, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 789)
        '
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseForeColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl3.Location = New System.Drawing.Point(1376, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(412, 160)
        Me.LabelControl3.TabIndex = 2485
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
        'TabDatos
        '
        Me.TabDatos.Caption = "Datos"
        Me.TabDatos.Controls.Add(Me.PanelDoc)
        Me.TabDatos.ImageOptions.SvgImage = CType(resources.GetObject("TabDatos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDatos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDatos.Name = "TabDatos"
        Me.TabDatos.Size = New System.Drawing.Size(1810, 183)
        '
        'PanelDoc
        '
        Me.PanelDoc.AccessibleName = ""
        Me.PanelDoc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDoc.Controls.Add(Me.HtmlContentControl1)
        Me.PanelDoc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelDoc.Location = New System.Drawing.Point(0, 0)
        Me.PanelDoc.Name = "PanelDoc"
        Me.PanelDoc.Size = New System.Drawing.Size(1810, 183)
        Me.PanelDoc.TabIndex = 2508
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.PanelDatos)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelDatos"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl1.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(1810, 183)
        Me.HtmlContentControl1.TabIndex = 2589
        Me.HtmlContentControl1.TabStop = False
        '
        'PanelDatos
        '
        Me.PanelDatos.AccessibleName = "TRANSPARENTE"
        Me.PanelDatos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDatos.Controls.Add(Me.txtComiRepre)
        Me.PanelDatos.Controls.Add(Me.slueFormaPago)
        Me.PanelDatos.Controls.Add(Me.txtSuDocumento)
        Me.PanelDatos.Controls.Add(Me.chkGastosGenerales)
        Me.PanelDatos.Controls.Add(Me.txtRecogida)
        Me.PanelDatos.Controls.Add(Me.txtHoraPrep)
        Me.PanelDatos.Controls.Add(Me.txtRealizadoPor)
        Me.PanelDatos.Controls.Add(Me.sluePreparadoPor)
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
        Me.PanelDatos.Controls.Add(Me.LabelControl7)
        Me.PanelDatos.Controls.Add(Me.LabelControl9)
        Me.PanelDatos.Controls.Add(Me.LabelControl16)
        Me.PanelDatos.Controls.Add(Me.txtCif)
        Me.PanelDatos.Controls.Add(Me.txtNumeroAux)
        Me.PanelDatos.Location = New System.Drawing.Point(11, 11)
        Me.PanelDatos.Name = "PanelDatos"
        Me.PanelDatos.Size = New System.Drawing.Size(1788, 158)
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
        Me.txtHora.ToolTipTitle = "Hora Realizado"
        '
        'txtSolicitadoPor
        '
        Me.txtSolicitadoPor.EditValue = ""
        Me.txtSolicitadoPor.EnterMoveNextControl = True
        Me.txtSolicitadoPor.Location = New System.Drawing.Point(1103, 74)
        Me.txtSolicitadoPor.Name = "txtSolicitadoPor"
        Me.txtSolicitadoPor.Properties.AdvancedModeOptions.Label = "Solicitado por:"
        Me.txtSolicitadoPor.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSolicitadoPor.Properties.Appearance.Options.UseFont = True
        Me.txtSolicitadoPor.Properties.AutoHeight = False
        Me.txtSolicitadoPor.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSolicitadoPor.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSolicitadoPor.Properties.UseReadOnlyAppearance = False
        Me.txtSolicitadoPor.Size = New System.Drawing.Size(251, 36)
        Me.txtSolicitadoPor.TabIndex = 1835
        Me.txtSolicitadoPor.Tag = ""
        Me.txtSolicitadoPor.ToolTipTitle = "Solicitado por"
        '
        'slueRepresentante
        '
        Me.slueRepresentante.EditValue = ""
        Me.slueRepresentante.Location = New System.Drawing.Point(257, 0)
        Me.slueRepresentante.Name = "slueRepresentante"
        Me.slueRepresentante.Properties.AdvancedModeOptions.Label = "Comercial:"
        Me.slueRepresentante.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueRepresentante.Properties.Appearance.Options.UseFont = True
        Me.slueRepresentante.Properties.AutoHeight = False
        Me.slueRepresentante.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueRepresentante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentante.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentante.Properties.NullText = ""
        Me.slueRepresentante.Properties.PopupView = Me.slueViewRepresentante
        Me.slueRepresentante.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueRepresentante.Size = New System.Drawing.Size(193, 49)
        Me.slueRepresentante.TabIndex = 1840
        Me.slueRepresentante.Tag = ""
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
        Me.slueBancoCobro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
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
        Me.slueTransportista.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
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
        Me.chkAlquiler.Location = New System.Drawing.Point(1371, 7)
        Me.chkAlquiler.Name = "chkAlquiler"
        Me.chkAlquiler.Properties.Appearance.Options.UseFont = True
        Me.chkAlquiler.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAlquiler.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAlquiler.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAlquiler.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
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
        Me.txtCodigo.Location = New System.Drawing.Point(410, 50)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código Cliente:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(98, 36)
        Me.txtCodigo.TabIndex = 1831
        Me.txtCodigo.Tag = "numCdCliente"
        Me.txtCodigo.ToolTipTitle = "Código"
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
        Me.txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Cliente:"
        Me.txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtInfoBanco.Properties.AutoHeight = False
        Me.txtInfoBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoBanco.Size = New System.Drawing.Size(227, 36)
        Me.txtInfoBanco.TabIndex = 1844
        Me.txtInfoBanco.Tag = ""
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
    End Sub

End Class
