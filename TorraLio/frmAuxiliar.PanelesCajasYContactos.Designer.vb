Partial Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAuxiliar))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.PanelTitulo.TabIndex = 1756
        Me.cmdUsuarios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUsuarios.Appearance.Options.UseFont = True
        Me.cmdUsuarios.Appearance.Options.UseTextOptions = True
        Me.cmdUsuarios.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdUsuarios.ImageOptions.SvgImage = CType(resources.GetObject("cmdUsuarios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdUsuarios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdUsuarios.Location = New System.Drawing.Point(1197, 10)
        Me.cmdUsuarios.Name = "cmdUsuarios"
        Me.cmdUsuarios.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdUsuarios.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdUsuarios.Size = New System.Drawing.Size(95, 29)
        Me.cmdUsuarios.TabIndex = 2587
        Me.cmdUsuarios.Text = "Usuarios"
        Me.cmdUsuarios.Visible = False
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div cl" &
    "ass=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" cla" &
    "ss=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(167, 10)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1014, 60)
        Me.HtmlContentControl6.TabIndex = 2586
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.scBuscar)
        Me.PanelReferencia.Controls.Add(Me.lblNombreVentana)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(992, 38)
        Me.PanelReferencia.TabIndex = 2472
        Me.scBuscar.Client = Me.GridControl
        Me.scBuscar.Location = New System.Drawing.Point(0, 14)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscar.Properties.Client = Me.GridControl
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(176, 24)
        Me.scBuscar.TabIndex = 2487
        Me.lblNombreVentana.AccessibleName = "COLORSKIN"
        Me.lblNombreVentana.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreVentana.Appearance.Options.UseFont = True
        Me.lblNombreVentana.Appearance.Options.UseTextOptions = True
        Me.lblNombreVentana.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblNombreVentana.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblNombreVentana.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblNombreVentana.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNombreVentana.Location = New System.Drawing.Point(0, 0)
        Me.lblNombreVentana.Name = "lblNombreVentana"
        Me.lblNombreVentana.Size = New System.Drawing.Size(992, 38)
        Me.lblNombreVentana.TabIndex = 1700
        Me.cmdCheckListTipoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCheckListTipoEvento.Appearance.Options.UseFont = True
        Me.cmdCheckListTipoEvento.Appearance.Options.UseTextOptions = True
        Me.cmdCheckListTipoEvento.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdCheckListTipoEvento.ImageOptions.SvgImage = CType(resources.GetObject("cmdCheckListTipoEvento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCheckListTipoEvento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCheckListTipoEvento.Location = New System.Drawing.Point(1197, 45)
        Me.cmdCheckListTipoEvento.Name = "cmdCheckListTipoEvento"
        Me.cmdCheckListTipoEvento.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCheckListTipoEvento.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdCheckListTipoEvento.Size = New System.Drawing.Size(95, 29)
        Me.cmdCheckListTipoEvento.TabIndex = 2459
        Me.cmdCheckListTipoEvento.Text = "CheckList"
        Me.cmdCheckListTipoEvento.Visible = False
        Me.cmdPlantillaTipoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlantillaTipoEvento.Appearance.Options.UseFont = True
        Me.cmdPlantillaTipoEvento.Appearance.Options.UseTextOptions = True
        Me.cmdPlantillaTipoEvento.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdPlantillaTipoEvento.ImageOptions.SvgImage = CType(resources.GetObject("cmdPlantillaTipoEvento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdPlantillaTipoEvento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdPlantillaTipoEvento.Location = New System.Drawing.Point(1197, 10)
        Me.cmdPlantillaTipoEvento.Name = "cmdPlantillaTipoEvento"
        Me.cmdPlantillaTipoEvento.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdPlantillaTipoEvento.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdPlantillaTipoEvento.Size = New System.Drawing.Size(95, 29)
        Me.cmdPlantillaTipoEvento.TabIndex = 2460
        Me.cmdPlantillaTipoEvento.Text = "Plantilla"
        Me.cmdPlantillaTipoEvento.Visible = False
        Me.GroupControlDe2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlDe2.Controls.Add(Me.txtPrecioTecnico)
        Me.GroupControlDe2.Controls.Add(Me.txtNombre)
        Me.GroupControlDe2.Controls.Add(Me.txtCodigo)
        Me.GroupControlDe2.Location = New System.Drawing.Point(271, 637)
        Me.GroupControlDe2.Name = "GroupControlDe2"
        Me.GroupControlDe2.Size = New System.Drawing.Size(44, 36)
        Me.GroupControlDe2.TabIndex = 1737
        Me.GroupControlDe2.Visible = False
        Me.txtPrecioTecnico.EditValue = 0
        Me.txtPrecioTecnico.EnterMoveNextControl = True
        Me.txtPrecioTecnico.Location = New System.Drawing.Point(587, 0)
        Me.txtPrecioTecnico.Name = "txtPrecioTecnico"
        Me.txtPrecioTecnico.Properties.AccessibleName = "Precio"
        Me.txtPrecioTecnico.Properties.AdvancedModeOptions.Label = "Precio:"
        Me.txtPrecioTecnico.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrecioTecnico.Properties.Appearance.Options.UseFont = True
        Me.txtPrecioTecnico.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecioTecnico.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecioTecnico.Properties.AutoHeight = False
        Me.txtPrecioTecnico.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPrecioTecnico.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrecioTecnico.Properties.NullText = "0"
        Me.txtPrecioTecnico.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPrecioTecnico.Size = New System.Drawing.Size(72, 36)
        Me.txtPrecioTecnico.TabIndex = 40
        Me.txtPrecioTecnico.Tag = ""
        Me.txtNombre.Location = New System.Drawing.Point(86, 0)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(500, 36)
        Me.txtNombre.TabIndex = 39
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(0, 0)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.ReadOnly = True
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(85, 36)
        Me.txtCodigo.TabIndex = 38
        Me.GroupControlCajas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlCajas.Controls.Add(Me.txtCuentaCaja)
        Me.GroupControlCajas.Controls.Add(Me.txtNombreCaja)
        Me.GroupControlCajas.Controls.Add(Me.txtIdCaja)
        Me.GroupControlCajas.Location = New System.Drawing.Point(1048, 518)
        Me.GroupControlCajas.Name = "GroupControlCajas"
        Me.GroupControlCajas.Size = New System.Drawing.Size(44, 36)
        Me.GroupControlCajas.TabIndex = 1751
        Me.GroupControlCajas.Visible = False
        Me.txtCuentaCaja.Location = New System.Drawing.Point(561, 0)
        Me.txtCuentaCaja.Name = "txtCuentaCaja"
        Me.txtCuentaCaja.Properties.AdvancedModeOptions.Label = "Cuenta:"
        Me.txtCuentaCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCuentaCaja.Properties.Appearance.Options.UseFont = True
        Me.txtCuentaCaja.Properties.AutoHeight = False
        Me.txtCuentaCaja.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCuentaCaja.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCuentaCaja.Size = New System.Drawing.Size(150, 36)
        Me.txtCuentaCaja.TabIndex = 2
        Me.txtNombreCaja.EnterMoveNextControl = True
        Me.txtNombreCaja.Location = New System.Drawing.Point(63, 0)
        Me.txtNombreCaja.Name = "txtNombreCaja"
        Me.txtNombreCaja.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombreCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreCaja.Properties.Appearance.Options.UseFont = True
        Me.txtNombreCaja.Properties.AutoHeight = False
        Me.txtNombreCaja.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreCaja.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreCaja.Size = New System.Drawing.Size(497, 36)
        Me.txtNombreCaja.TabIndex = 1
        Me.txtIdCaja.EnterMoveNextControl = True
        Me.txtIdCaja.Location = New System.Drawing.Point(0, 0)
        Me.txtIdCaja.Name = "txtIdCaja"
        Me.txtIdCaja.Properties.AdvancedModeOptions.Label = "ID:"
        Me.txtIdCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdCaja.Properties.Appearance.Options.UseFont = True
        Me.txtIdCaja.Properties.AutoHeight = False
        Me.txtIdCaja.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIdCaja.Properties.ReadOnly = True
        Me.txtIdCaja.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIdCaja.Size = New System.Drawing.Size(62, 36)
        Me.txtIdCaja.TabIndex = 0
        Me.GroupControlCoef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlCoef.Controls.Add(Me.txtCoeficiente)
        Me.GroupControlCoef.Controls.Add(Me.txtDiasCoef)
        Me.GroupControlCoef.Location = New System.Drawing.Point(994, 394)
        Me.GroupControlCoef.Name = "GroupControlCoef"
        Me.GroupControlCoef.Size = New System.Drawing.Size(44, 36)
        Me.GroupControlCoef.TabIndex = 1753
        Me.GroupControlCoef.Visible = False
        Me.txtCoeficiente.EditValue = "0"
        Me.txtCoeficiente.Location = New System.Drawing.Point(62, 0)
        Me.txtCoeficiente.Name = "txtCoeficiente"
        Me.txtCoeficiente.Properties.AccessibleName = "Cantidad"
        Me.txtCoeficiente.Properties.AdvancedModeOptions.Label = "Coeficiente:"
        Me.txtCoeficiente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCoeficiente.Properties.Appearance.Options.UseFont = True
        Me.txtCoeficiente.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCoeficiente.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCoeficiente.Properties.AutoHeight = False
        Me.txtCoeficiente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCoeficiente.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCoeficiente.Properties.NullText = "0"
        Me.txtCoeficiente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCoeficiente.Size = New System.Drawing.Size(94, 36)
        Me.txtCoeficiente.TabIndex = 28
        Me.txtCoeficiente.Tag = ""
        Me.txtDiasCoef.EditValue = "0"
        Me.txtDiasCoef.EnterMoveNextControl = True
        Me.txtDiasCoef.Location = New System.Drawing.Point(0, 0)
        Me.txtDiasCoef.Name = "txtDiasCoef"
        Me.txtDiasCoef.Properties.AccessibleName = "Cantidad"
        Me.txtDiasCoef.Properties.AdvancedModeOptions.Label = "Días:"
        Me.txtDiasCoef.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtDiasCoef.Properties.Appearance.Options.UseFont = True
        Me.txtDiasCoef.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDiasCoef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDiasCoef.Properties.AutoHeight = False
        Me.txtDiasCoef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDiasCoef.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasCoef.Properties.NullText = "0"
        Me.txtDiasCoef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDiasCoef.Size = New System.Drawing.Size(62, 36)
        Me.txtDiasCoef.TabIndex = 27
        Me.txtDiasCoef.Tag = ""
        Me.GroupControlAsistencias.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlAsistencias.Controls.Add(Me.txtNombreAsitencias)
        Me.GroupControlAsistencias.Controls.Add(Me.txtCdAsistencia)
        Me.GroupControlAsistencias.Controls.Add(Me.chkBloquearDiasEvento)
        Me.GroupControlAsistencias.Location = New System.Drawing.Point(1169, 446)
        Me.GroupControlAsistencias.Name = "GroupControlAsistencias"
        Me.GroupControlAsistencias.Size = New System.Drawing.Size(44, 36)
        Me.GroupControlAsistencias.TabIndex = 1754
        Me.GroupControlAsistencias.Visible = False
        Me.txtNombreAsitencias.EnterMoveNextControl = True
        Me.txtNombreAsitencias.Location = New System.Drawing.Point(82, 0)
        Me.txtNombreAsitencias.Name = "txtNombreAsitencias"
        Me.txtNombreAsitencias.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombreAsitencias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreAsitencias.Properties.Appearance.Options.UseFont = True
        Me.txtNombreAsitencias.Properties.AutoHeight = False
        Me.txtNombreAsitencias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreAsitencias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreAsitencias.Size = New System.Drawing.Size(334, 36)
        Me.txtNombreAsitencias.TabIndex = 36
        Me.txtCdAsistencia.Enabled = False
        Me.txtCdAsistencia.EnterMoveNextControl = True
        Me.txtCdAsistencia.Location = New System.Drawing.Point(0, 0)
        Me.txtCdAsistencia.Name = "txtCdAsistencia"
        Me.txtCdAsistencia.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCdAsistencia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCdAsistencia.Properties.Appearance.Options.UseFont = True
        Me.txtCdAsistencia.Properties.AutoHeight = False
        Me.txtCdAsistencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCdAsistencia.Properties.ReadOnly = True
        Me.txtCdAsistencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCdAsistencia.Size = New System.Drawing.Size(85, 36)
        Me.txtCdAsistencia.TabIndex = 35
        Me.chkBloquearDiasEvento.Location = New System.Drawing.Point(428, 12)
        Me.chkBloquearDiasEvento.Name = "chkBloquearDiasEvento"
        Me.chkBloquearDiasEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkBloquearDiasEvento.Properties.Appearance.Options.UseFont = True
        Me.chkBloquearDiasEvento.Properties.Appearance.Options.UseTextOptions = True
        Me.chkBloquearDiasEvento.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkBloquearDiasEvento.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkBloquearDiasEvento.Properties.AutoWidth = True
        Me.chkBloquearDiasEvento.Properties.Caption = "Bloquea el Día en el Calendario General para Realizar Eventos"
        Me.chkBloquearDiasEvento.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkBloquearDiasEvento.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkBloquearDiasEvento.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkBloquearDiasEvento.Size = New System.Drawing.Size(347, 22)
        Me.chkBloquearDiasEvento.TabIndex = 2440
        Me.chkBloquearDiasEvento.Tag = ""
        Me.chkBloquearDiasEvento.ToolTipTitle = "Bloquea el Día en el Calendario General para Realizar Eventos"
        Me.GCEtapasCRM.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GCEtapasCRM.Controls.Add(Me.txtIdCRM)
        Me.GCEtapasCRM.Controls.Add(Me.txtNombreGrupoCRM)
        Me.GCEtapasCRM.Controls.Add(Me.rgOpcionTamañoCRM)
        Me.GCEtapasCRM.Location = New System.Drawing.Point(226, 404)
        Me.GCEtapasCRM.Name = "GCEtapasCRM"
        Me.GCEtapasCRM.Size = New System.Drawing.Size(101, 45)
        Me.GCEtapasCRM.TabIndex = 1762
        Me.GCEtapasCRM.Visible = False
        Me.txtIdCRM.EnterMoveNextControl = True
        Me.txtIdCRM.Location = New System.Drawing.Point(579, 1)
        Me.txtIdCRM.Name = "txtIdCRM"
        Me.txtIdCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIdCRM.Properties.Appearance.Options.UseFont = True
        Me.txtIdCRM.Properties.AutoHeight = False
        Me.txtIdCRM.Properties.ReadOnly = True
        Me.txtIdCRM.Size = New System.Drawing.Size(85, 36)
        Me.txtIdCRM.TabIndex = 1643
        Me.txtIdCRM.Visible = False
        Me.txtNombreGrupoCRM.Location = New System.Drawing.Point(0, 0)
        Me.txtNombreGrupoCRM.Name = "txtNombreGrupoCRM"
        Me.txtNombreGrupoCRM.Properties.AdvancedModeOptions.Label = "Nombre de la Etapa:"
        Me.txtNombreGrupoCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreGrupoCRM.Properties.Appearance.Options.UseFont = True
        Me.txtNombreGrupoCRM.Properties.AutoHeight = False
        Me.txtNombreGrupoCRM.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreGrupoCRM.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreGrupoCRM.Size = New System.Drawing.Size(254, 36)
        Me.txtNombreGrupoCRM.TabIndex = 1637
        Me.rgOpcionTamañoCRM.Location = New System.Drawing.Point(255, 0)
        Me.rgOpcionTamañoCRM.Name = "rgOpcionTamañoCRM"
        Me.rgOpcionTamañoCRM.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.rgOpcionTamañoCRM.Properties.Appearance.Options.UseFont = True
        Me.rgOpcionTamañoCRM.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgOpcionTamañoCRM.Properties.Columns = 2
        Me.rgOpcionTamañoCRM.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Tamaño Grande"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Tamaño Pequeño")})
        Me.rgOpcionTamañoCRM.Size = New System.Drawing.Size(279, 36)
        Me.rgOpcionTamañoCRM.TabIndex = 1633
        Me.GroupControlPEGRSGR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlPEGRSGR.Controls.Add(Me.txtNombrePEGRSGR)
        Me.GroupControlPEGRSGR.Controls.Add(Me.txtCodigoPEGRSGR)
        Me.GroupControlPEGRSGR.Location = New System.Drawing.Point(769, 603)
        Me.GroupControlPEGRSGR.Name = "GroupControlPEGRSGR"
        Me.GroupControlPEGRSGR.Size = New System.Drawing.Size(44, 36)
        Me.GroupControlPEGRSGR.TabIndex = 1744
        Me.GroupControlPEGRSGR.Visible = False
        Me.txtNombrePEGRSGR.Location = New System.Drawing.Point(86, 0)
        Me.txtNombrePEGRSGR.Name = "txtNombrePEGRSGR"
        Me.txtNombrePEGRSGR.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombrePEGRSGR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombrePEGRSGR.Properties.Appearance.Options.UseFont = True
        Me.txtNombrePEGRSGR.Properties.AutoHeight = False
        Me.txtNombrePEGRSGR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombrePEGRSGR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombrePEGRSGR.Size = New System.Drawing.Size(422, 36)
        Me.txtNombrePEGRSGR.TabIndex = 1
        Me.txtCodigoPEGRSGR.EnterMoveNextControl = True
        Me.txtCodigoPEGRSGR.Location = New System.Drawing.Point(0, 0)
        Me.txtCodigoPEGRSGR.Name = "txtCodigoPEGRSGR"
        Me.txtCodigoPEGRSGR.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodigoPEGRSGR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigoPEGRSGR.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoPEGRSGR.Properties.AutoHeight = False
        Me.txtCodigoPEGRSGR.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigoPEGRSGR.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigoPEGRSGR.Size = New System.Drawing.Size(85, 36)
        Me.txtCodigoPEGRSGR.TabIndex = 0
        Me.GroupControlContactos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlContactos.Controls.Add(Me.txtIDCto)
        Me.GroupControlContactos.Controls.Add(Me.txtTipo)
        Me.GroupControlContactos.Controls.Add(Me.txtCodigoCCCPCT)
        Me.GroupControlContactos.Controls.Add(Me.txtCargo)
        Me.GroupControlContactos.Controls.Add(Me.txtNombreCCCPCT)
        Me.GroupControlContactos.Controls.Add(Me.txtNumero)
        Me.GroupControlContactos.Location = New System.Drawing.Point(204, 501)
        Me.GroupControlContactos.Name = "GroupControlContactos"
        Me.GroupControlContactos.Size = New System.Drawing.Size(48, 98)
        Me.GroupControlContactos.TabIndex = 1749
        Me.GroupControlContactos.Visible = False
        Me.txtIDCto.EnterMoveNextControl = True
        Me.txtIDCto.Location = New System.Drawing.Point(711, 56)
        Me.txtIDCto.Name = "txtIDCto"
        Me.txtIDCto.Properties.AdvancedModeOptions.Label = "ID:"
        Me.txtIDCto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtIDCto.Properties.Appearance.Options.UseFont = True
        Me.txtIDCto.Properties.AutoHeight = False
        Me.txtIDCto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtIDCto.Properties.ReadOnly = True
        Me.txtIDCto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtIDCto.Size = New System.Drawing.Size(62, 36)
        Me.txtIDCto.TabIndex = 0
        Me.txtIDCto.Visible = False
        Me.txtTipo.Location = New System.Drawing.Point(637, 0)
        Me.txtTipo.Name = "txtTipo"
        Me.txtTipo.Properties.AdvancedModeOptions.Label = "Tipo:"
        Me.txtTipo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtTipo.Properties.Appearance.Options.UseFont = True
        Me.txtTipo.Properties.AutoHeight = False
        Me.txtTipo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTipo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTipo.Size = New System.Drawing.Size(108, 36)
        Me.txtTipo.TabIndex = 5
        Me.txtCodigoCCCPCT.Enabled = False
        Me.txtCodigoCCCPCT.EnterMoveNextControl = True
        Me.txtCodigoCCCPCT.Location = New System.Drawing.Point(0, 0)
        Me.txtCodigoCCCPCT.Name = "txtCodigoCCCPCT"
        Me.txtCodigoCCCPCT.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodigoCCCPCT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCodigoCCCPCT.Properties.Appearance.Options.UseFont = True
        Me.txtCodigoCCCPCT.Properties.AutoHeight = False
        Me.txtCodigoCCCPCT.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigoCCCPCT.Properties.ReadOnly = True
        Me.txtCodigoCCCPCT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigoCCCPCT.Size = New System.Drawing.Size(101, 36)
        Me.txtCodigoCCCPCT.TabIndex = 1
        Me.txtCargo.EnterMoveNextControl = True
        Me.txtCargo.Location = New System.Drawing.Point(465, 37)
        Me.txtCargo.Name = "txtCargo"
        Me.txtCargo.Properties.AdvancedModeOptions.Label = "Cargo:"
        Me.txtCargo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCargo.Properties.Appearance.Options.UseFont = True
        Me.txtCargo.Properties.AutoHeight = False
        Me.txtCargo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCargo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCargo.Size = New System.Drawing.Size(280, 36)
        Me.txtCargo.TabIndex = 4
        Me.txtNombreCCCPCT.EnterMoveNextControl = True
        Me.txtNombreCCCPCT.Location = New System.Drawing.Point(102, 0)
        Me.txtNombreCCCPCT.Name = "txtNombreCCCPCT"
        Me.txtNombreCCCPCT.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombreCCCPCT.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNombreCCCPCT.Properties.Appearance.Options.UseFont = True
        Me.txtNombreCCCPCT.Properties.AutoHeight = False
        Me.txtNombreCCCPCT.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombreCCCPCT.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombreCCCPCT.Size = New System.Drawing.Size(534, 36)
        Me.txtNombreCCCPCT.TabIndex = 2
        Me.txtNumero.EditValue = "                     "
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(0, 37)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AdvancedModeOptions.Label = "Teléfono / Móvil / E-mail / WEB"
        Me.txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtNumero.Properties.Appearance.Options.UseFont = True
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumero.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumero.Size = New System.Drawing.Size(464, 36)
        Me.txtNumero.TabIndex = 3
        Me.GroupControlCategoria.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlCategoria.Controls.Add(Me.txtCategoria)
        Me.GroupControlCategoria.Controls.Add(Me.txtIDCategoria)
        Me.GroupControlCategoria.Location = New System.Drawing.Point(1230, 553)
        Me.GroupControlCategoria.Name = "GroupControlCategoria"
        Me.GroupControlCategoria.Size = New System.Drawing.Size(44, 36)
        Me.GroupControlCategoria.TabIndex = 1759
        Me.GroupControlCategoria.Visible = False
        Me.txtCategoria.EnterMoveNextControl = True
        Me.txtCategoria.Location = New System.Drawing.Point(62, 0)
        Me.txtCategoria.Name = "txtCategoria"
        Me.txtCategoria.Properties.AdvancedModeOptions.Label = "Categoría:"
        Me.txtCategoria.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtCategoria.Properties.Appearance.Options.UseFont = True
        Me.txtCategoria.Properties.AutoHeight = False
        Me.txtCategoria.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    End Sub

End Class
