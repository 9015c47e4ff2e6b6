Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        '
        'grdProyectosView
        '
        Me.grdProyectosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdProyectosView.GridControl = Me.grdProyectos
        Me.grdProyectosView.Name = "grdProyectosView"
        CType(Me.grdProyectosView.OptionsBehavior, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior).Editable = False
        CType(Me.grdProyectosView.OptionsSelection, DevExpress.XtraGrid.Views.Grid.GridOptionsSelection).MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdProyectosView.OptionsView.ShowGroupPanel = False
        '
        'grdProyectosBand
        '
        Me.grdProyectosBand.Name = "grdProyectosBand"
        Me.grdProyectosBand.VisibleIndex = 0
        Me.grdProyectosBand.Width = 75
        '
        'grdDiasEvento
        '
        Me.grdDiasEvento.AllowDrop = True
        Me.grdDiasEvento.Dock = System.Windows.Forms.DockStyle.Top
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdDiasEvento.EmbeddedNavigator.TextStringFormat = ""
        Me.grdDiasEvento.Location = New System.Drawing.Point(0, 0)
        Me.grdDiasEvento.MainView = Me.grdDiasEventoView
        Me.grdDiasEvento.Name = "grdDiasEvento"
        Me.grdDiasEvento.Size = New System.Drawing.Size(272, 344)
        Me.grdDiasEvento.TabIndex = 2450
        Me.grdDiasEvento.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDiasEventoView})
        '
        'grdDiasEventoView
        '
        Me.grdDiasEventoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdDiasEventoBand})
        Me.grdDiasEventoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdDiasEventoView.GridControl = Me.grdDiasEvento
        Me.grdDiasEventoView.Name = "grdDiasEventoView"
        CType(Me.grdDiasEventoView.OptionsBehavior, DevExpress.XtraGrid.Views.Base.ColumnViewOptionsBehavior).Editable = False
        CType(Me.grdDiasEventoView.OptionsSelection, DevExpress.XtraGrid.Views.Grid.GridOptionsSelection).MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.grdDiasEventoView.OptionsView.ShowGroupPanel = False
        '
        'grdDiasEventoBand
        '
        Me.grdDiasEventoBand.Name = "grdDiasEventoBand"
        Me.grdDiasEventoBand.VisibleIndex = 0
        Me.grdDiasEventoBand.Width = 75
        '
        'cmdAceptarDiaTrabajo
        '
        Me.cmdAceptarDiaTrabajo.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarDiaTrabajo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarDiaTrabajo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarDiaTrabajo.Location = New System.Drawing.Point(187, 350)
        Me.cmdAceptarDiaTrabajo.Name = "cmdAceptarDiaTrabajo"
        Me.cmdAceptarDiaTrabajo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarDiaTrabajo.Size = New System.Drawing.Size(84, 36)
        Me.cmdAceptarDiaTrabajo.TabIndex = 1768
        Me.cmdAceptarDiaTrabajo.Text = "Aceptar"
        Me.cmdAceptarDiaTrabajo.Visible = False
        '
        'chkDiaTrabajo
        '
        Me.chkDiaTrabajo.EnterMoveNextControl = True
        Me.chkDiaTrabajo.Location = New System.Drawing.Point(3, 350)
        Me.chkDiaTrabajo.Name = "chkDiaTrabajo"
        Me.chkDiaTrabajo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDiaTrabajo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkDiaTrabajo.Properties.AutoHeight = False
        Me.chkDiaTrabajo.Properties.Caption = "Incluir Día Trabajo"
        Me.chkDiaTrabajo.Size = New System.Drawing.Size(88, 36)
        Me.chkDiaTrabajo.TabIndex = 1639
        Me.chkDiaTrabajo.Tag = ""
        '
        'HtmlContentControl36
        '
        Me.HtmlContentControl36.Controls.Add(Me.cmdGuardarHR)
        Me.HtmlContentControl36.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl36.HtmlTemplate.Styles = resources.GetString("HtmlContentControl36.HtmlTemplate.Styles")
        Me.HtmlContentControl36.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""cmdGuardarHR"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl36.Location = New System.Drawing.Point(153, 6)
        Me.HtmlContentControl36.Name = "HtmlContentControl36"
        Me.HtmlContentControl36.Size = New System.Drawing.Size(136, 74)
        Me.HtmlContentControl36.TabIndex = 2507
        Me.HtmlContentControl36.TabStop = False
        '
        'cmdGuardarHR
        '
        Me.cmdGuardarHR.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdGuardarHR.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGuardarHR.Appearance.Options.UseBackColor = True
        Me.cmdGuardarHR.Appearance.Options.UseFont = True
        Me.cmdGuardarHR.Appearance.Options.UseTextOptions = True
        Me.cmdGuardarHR.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdGuardarHR.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdGuardarHR.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdGuardarHR.AppearanceHovered.Options.UseBackColor = True
        Me.cmdGuardarHR.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdGuardarHR.AppearancePressed.Options.UseBackColor = True
        Me.cmdGuardarHR.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdGuardarHR.ImageOptions.SvgImage = CType(resources.GetObject("cmdGuardarHR.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGuardarHR.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGuardarHR.Location = New System.Drawing.Point(11, 11)
        Me.cmdGuardarHR.Name = "cmdGuardarHR"
        Me.cmdGuardarHR.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGuardarHR.Size = New System.Drawing.Size(114, 50)
        Me.cmdGuardarHR.TabIndex = 1729
        Me.cmdGuardarHR.Text = "GUARDAR"
        '
        'HtmlContentControl29
        '
        Me.HtmlContentControl29.Controls.Add(Me.cmdCamerinos)
        Me.HtmlContentControl29.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl29.HtmlTemplate.Styles = resources.GetString("HtmlContentControl29.HtmlTemplate.Styles")
        Me.HtmlContentControl29.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""cmdCamerinos"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl29.Location = New System.Drawing.Point(11, 406)
        Me.HtmlContentControl29.Name = "HtmlContentControl29"
        Me.HtmlContentControl29.Size = New System.Drawing.Size(136, 72)
        Me.HtmlContentControl29.TabIndex = 2501
        Me.HtmlContentControl29.TabStop = False
        '
        'cmdCamerinos
        '
        Me.cmdCamerinos.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdCamerinos.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCamerinos.Appearance.Options.UseBackColor = True
        Me.cmdCamerinos.Appearance.Options.UseFont = True
        Me.cmdCamerinos.Appearance.Options.UseTextOptions = True
        Me.cmdCamerinos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdCamerinos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdCamerinos.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdCamerinos.AppearanceHovered.Options.UseBackColor = True
        Me.cmdCamerinos.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdCamerinos.AppearancePressed.Options.UseBackColor = True
        Me.cmdCamerinos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdCamerinos.ImageOptions.SvgImage = CType(resources.GetObject("cmdCamerinos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCamerinos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCamerinos.Location = New System.Drawing.Point(11, 11)
        Me.cmdCamerinos.Name = "cmdCamerinos"
        Me.cmdCamerinos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCamerinos.Size = New System.Drawing.Size(114, 50)
        Me.cmdCamerinos.TabIndex = 1729
        Me.cmdCamerinos.Text = "CAMERINOS   HOSPITALIDAD"
        '
        'HtmlContentControl13
        '
        Me.HtmlContentControl13.Controls.Add(Me.cmdHorarios)
        Me.HtmlContentControl13.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl13.HtmlTemplate.Styles = resources.GetString("HtmlContentControl13.HtmlTemplate.Styles")
        Me.HtmlContentControl13.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""cmdHorarios"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl13.Location = New System.Drawing.Point(153, 86)
        Me.HtmlContentControl13.Name = "HtmlContentControl13"
        Me.HtmlContentControl13.Size = New System.Drawing.Size(136, 74)
        Me.HtmlContentControl13.TabIndex = 2496
        '
        'cmdHorarios
        '
        Me.cmdHorarios.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdHorarios.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHorarios.Appearance.Options.UseBackColor = True
        Me.cmdHorarios.Appearance.Options.UseFont = True
        Me.cmdHorarios.Appearance.Options.UseTextOptions = True
        Me.cmdHorarios.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdHorarios.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdHorarios.AppearanceHovered.Options.UseBackColor = True
        Me.cmdHorarios.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdHorarios.AppearancePressed.Options.UseBackColor = True
        Me.cmdHorarios.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdHorarios.ImageOptions.SvgImage = CType(resources.GetObject("cmdHorarios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdHorarios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdHorarios.Location = New System.Drawing.Point(11, 11)
        Me.cmdHorarios.Name = "cmdHorarios"
        Me.cmdHorarios.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdHorarios.Size = New System.Drawing.Size(114, 50)
        Me.cmdHorarios.TabIndex = 1729
        Me.cmdHorarios.Text = "HORARIOS"
        '
        'HtmlContentControl25
        '
        Me.HtmlContentControl25.Controls.Add(Me.cmdContactos)
        Me.HtmlContentControl25.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl25.HtmlTemplate.Styles = resources.GetString("HtmlContentControl25.HtmlTemplate.Styles")
        Me.HtmlContentControl25.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""cmdContactos"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl25.Location = New System.Drawing.Point(153, 166)
        Me.HtmlContentControl25.Name = "HtmlContentControl25"
        Me.HtmlContentControl25.Size = New System.Drawing.Size(136, 74)
        Me.HtmlContentControl25.TabIndex = 2497
        Me.HtmlContentControl25.TabStop = False
        '
        'cmdContactos
        '
        Me.cmdContactos.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdContactos.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContactos.Appearance.Options.UseBackColor = True
        Me.cmdContactos.Appearance.Options.UseFont = True
        Me.cmdContactos.Appearance.Options.UseTextOptions = True
        Me.cmdContactos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdContactos.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdContactos.AppearanceHovered.Options.UseBackColor = True
        Me.cmdContactos.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdContactos.AppearancePressed.Options.UseBackColor = True
        Me.cmdContactos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdContactos.ImageOptions.SvgImage = CType(resources.GetObject("cmdContactos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdContactos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdContactos.Location = New System.Drawing.Point(11, 11)
        Me.cmdContactos.Name = "cmdContactos"
        Me.cmdContactos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdContactos.Size = New System.Drawing.Size(114, 50)
        Me.cmdContactos.TabIndex = 1729
        Me.cmdContactos.Text = "CONTACTOS"
        '
        'HtmlContentControl28
        '
        Me.HtmlContentControl28.Controls.Add(Me.cmdAlojamiento)
        Me.HtmlContentControl28.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl28.HtmlTemplate.Styles = resources.GetString("HtmlContentControl28.HtmlTemplate.Styles")
        Me.HtmlContentControl28.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""cmdAlojamiento"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl28.Location = New System.Drawing.Point(11, 246)
        Me.HtmlContentControl28.Name = "HtmlContentControl28"
        Me.HtmlContentControl28.Size = New System.Drawing.Size(136, 74)
        Me.HtmlContentControl28.TabIndex = 2500
        Me.HtmlContentControl28.TabStop = False
        '
        'cmdAlojamiento
        '
        Me.cmdAlojamiento.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdAlojamiento.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAlojamiento.Appearance.Options.UseBackColor = True
        Me.cmdAlojamiento.Appearance.Options.UseFont = True
        Me.cmdAlojamiento.Appearance.Options.UseTextOptions = True
        Me.cmdAlojamiento.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdAlojamiento.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdAlojamiento.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdAlojamiento.AppearanceHovered.Options.UseBackColor = True
        Me.cmdAlojamiento.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdAlojamiento.AppearancePressed.Options.UseBackColor = True
        Me.cmdAlojamiento.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdAlojamiento.ImageOptions.SvgImage = CType(resources.GetObject("cmdAlojamiento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAlojamiento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAlojamiento.Location = New System.Drawing.Point(11, 11)
        Me.cmdAlojamiento.Name = "cmdAlojamiento"
        Me.cmdAlojamiento.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAlojamiento.Size = New System.Drawing.Size(114, 50)
        Me.cmdAlojamiento.TabIndex = 1729
        Me.cmdAlojamiento.Text = "ALOJAMIENTO"
        '
        'HtmlContentControl26
        '
        Me.HtmlContentControl26.Controls.Add(Me.cmdTransporte)
        Me.HtmlContentControl26.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl26.HtmlTemplate.Styles = resources.GetString("HtmlContentControl26.HtmlTemplate.Styles")
        Me.HtmlContentControl26.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""cmdTransporte"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl26.Location = New System.Drawing.Point(153, 246)
        Me.HtmlContentControl26.Name = "HtmlContentControl26"
        Me.HtmlContentControl26.Size = New System.Drawing.Size(136, 74)
        Me.HtmlContentControl26.TabIndex = 2498
        Me.HtmlContentControl26.TabStop = False
        '
        'cmdTransporte
        '
        Me.cmdTransporte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdTransporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTransporte.Appearance.Options.UseBackColor = True
        Me.cmdTransporte.Appearance.Options.UseFont = True
        Me.cmdTransporte.Appearance.Options.UseTextOptions = True
        Me.cmdTransporte.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdTransporte.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdTransporte.AppearanceHovered.Options.UseBackColor = True
        Me.cmdTransporte.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdTransporte.AppearancePressed.Options.UseBackColor = True
        Me.cmdTransporte.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdTransporte.ImageOptions.SvgImage = CType(resources.GetObject("cmdTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdTransporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdTransporte.Location = New System.Drawing.Point(11, 11)
        Me.cmdTransporte.Name = "cmdTransporte"
        Me.cmdTransporte.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdTransporte.Size = New System.Drawing.Size(114, 50)
        Me.cmdTransporte.TabIndex = 1729
        Me.cmdTransporte.Text = "TRANSPORTE"
        '
        'HtmlContentControl32
        '
        Me.HtmlContentControl32.Controls.Add(Me.cmdArchivosPDF)
        Me.HtmlContentControl32.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl32.HtmlTemplate.Styles = resources.GetString("HtmlContentControl32.HtmlTemplate.Styles")
        Me.HtmlContentControl32.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""cmdArchivosPDF"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl32.Location = New System.Drawing.Point(153, 406)
        Me.HtmlContentControl32.Name = "HtmlContentControl32"
        Me.HtmlContentControl32.Size = New System.Drawing.Size(136, 72)
        Me.HtmlContentControl32.TabIndex = 2503
        Me.HtmlContentControl32.TabStop = False
        '
        'cmdArchivosPDF
        '
        Me.cmdArchivosPDF.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdArchivosPDF.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdArchivosPDF.Appearance.Options.UseBackColor = True
        Me.cmdArchivosPDF.Appearance.Options.UseFont = True
        Me.cmdArchivosPDF.Appearance.Options.UseTextOptions = True
        Me.cmdArchivosPDF.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdArchivosPDF.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdArchivosPDF.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdArchivosPDF.AppearanceHovered.Options.UseBackColor = True
        Me.cmdArchivosPDF.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdArchivosPDF.AppearancePressed.Options.UseBackColor = True
        Me.cmdArchivosPDF.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdArchivosPDF.ImageOptions.SvgImage = CType(resources.GetObject("cmdArchivosPDF.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdArchivosPDF.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdArchivosPDF.Location = New System.Drawing.Point(11, 11)
        Me.cmdArchivosPDF.Name = "cmdArchivosPDF"
        Me.cmdArchivosPDF.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdArchivosPDF.Size = New System.Drawing.Size(114, 50)
        Me.cmdArchivosPDF.TabIndex = 1729
        Me.cmdArchivosPDF.Text = "ARCHIVOS PDF"
        '
        'HtmlContentControl27
        '
        Me.HtmlContentControl27.Controls.Add(Me.cmdEmpresasExt)
        Me.HtmlContentControl27.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl27.HtmlTemplate.Styles = resources.GetString("HtmlContentControl27.HtmlTemplate.Styles")
        Me.HtmlContentControl27.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""cmdEmpresasExt"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl27.Location = New System.Drawing.Point(153, 326)
        Me.HtmlContentControl27.Name = "HtmlContentControl27"
        Me.HtmlContentControl27.Size = New System.Drawing.Size(136, 74)
        Me.HtmlContentControl27.TabIndex = 2499
        Me.HtmlContentControl27.TabStop = False
        '
        'cmdEmpresasExt
        '
        Me.cmdEmpresasExt.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdEmpresasExt.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEmpresasExt.Appearance.Options.UseBackColor = True
        Me.cmdEmpresasExt.Appearance.Options.UseFont = True
        Me.cmdEmpresasExt.Appearance.Options.UseTextOptions = True
        Me.cmdEmpresasExt.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdEmpresasExt.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdEmpresasExt.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdEmpresasExt.AppearanceHovered.Options.UseBackColor = True
        Me.cmdEmpresasExt.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdEmpresasExt.AppearancePressed.Options.UseBackColor = True
        Me.cmdEmpresasExt.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdEmpresasExt.ImageOptions.SvgImage = CType(resources.GetObject("cmdEmpresasExt.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEmpresasExt.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEmpresasExt.Location = New System.Drawing.Point(11, 11)
        Me.cmdEmpresasExt.Name = "cmdEmpresasExt"
        Me.cmdEmpresasExt.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdEmpresasExt.Size = New System.Drawing.Size(114, 50)
        Me.cmdEmpresasExt.TabIndex = 1729
        Me.cmdEmpresasExt.Text = "EMPRESAS EXTERNAS"
        '
        'HtmlContentControl35
        '
        Me.HtmlContentControl35.Controls.Add(Me.cmdInfoHR)
        Me.HtmlContentControl35.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl35.HtmlTemplate.Styles = resources.GetString("HtmlContentControl35.HtmlTemplate.Styles")
        Me.HtmlContentControl35.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""cmdInfoHR"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl35.Location = New System.Drawing.Point(11, 6)
        Me.HtmlContentControl35.Name = "HtmlContentControl35"
        Me.HtmlContentControl35.Size = New System.Drawing.Size(136, 74)
        Me.HtmlContentControl35.TabIndex = 2506
        Me.HtmlContentControl35.TabStop = False
        '
        'cmdInfoHR
        '
        Me.cmdInfoHR.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdInfoHR.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfoHR.Appearance.Options.UseBackColor = True
        Me.cmdInfoHR.Appearance.Options.UseFont = True
        Me.cmdInfoHR.Appearance.Options.UseTextOptions = True
        Me.cmdInfoHR.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdInfoHR.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdInfoHR.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdInfoHR.AppearanceHovered.Options.UseBackColor = True
        Me.cmdInfoHR.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdInfoHR.AppearancePressed.Options.UseBackColor = True
        Me.cmdInfoHR.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdInfoHR.ImageOptions.SvgImage = CType(resources.GetObject("cmdInfoHR.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdInfoHR.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdInfoHR.Location = New System.Drawing.Point(11, 11)
        Me.cmdInfoHR.Name = "cmdInfoHR"
        Me.cmdInfoHR.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdInfoHR.Size = New System.Drawing.Size(114, 50)
        Me.cmdInfoHR.TabIndex = 1729
        Me.cmdInfoHR.Text = "INFORMACION GENERAL"
        '
        'HtmlContentControl31
        '
        Me.HtmlContentControl31.Controls.Add(Me.PanelImprimirHR)
        Me.HtmlContentControl31.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl31.HtmlTemplate.Styles = resources.GetString("HtmlContentControl31.HtmlTemplate.Styles")
        Me.HtmlContentControl31.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""PanelImprimirHR"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl31.Location = New System.Drawing.Point(11, 484)
        Me.HtmlContentControl31.Name = "HtmlContentControl31"
        Me.HtmlContentControl31.Size = New System.Drawing.Size(278, 145)
        Me.HtmlContentControl31.TabIndex = 2503
        Me.HtmlContentControl31.TabStop = False
        '
        'PanelImprimirHR
        '
        Me.PanelImprimirHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelImprimirHR.Controls.Add(Me.slueFormatos)
        Me.PanelImprimirHR.Controls.Add(Me.cmdImprimirHR)
        Me.PanelImprimirHR.Location = New System.Drawing.Point(11, 11)
        Me.PanelImprimirHR.Name = "PanelImprimirHR"
        Me.PanelImprimirHR.Size = New System.Drawing.Size(256, 120)
        Me.PanelImprimirHR.TabIndex = 2492
        '
        'slueFormatos
        '
        Me.slueFormatos.EditValue = ""
        Me.slueFormatos.EnterMoveNextControl = True
        Me.slueFormatos.Location = New System.Drawing.Point(0, 71)
        Me.slueFormatos.Name = "slueFormatos"
        Me.slueFormatos.Properties.AdvancedModeOptions.Label = "Formatos:"
        Me.slueFormatos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI Semibold", 9.75!, System.Drawing.FontStyle.Bold)
        Me.slueFormatos.Properties.Appearance.Options.UseFont = True
        Me.slueFormatos.Properties.AutoHeight = False
        Me.slueFormatos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueFormatos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatos.Properties.NullText = ""
        Me.slueFormatos.Properties.PopupView = Me.slueViewFormatoFac
        Me.slueFormatos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueFormatos.Size = New System.Drawing.Size(256, 49)
        Me.slueFormatos.TabIndex = 2353
        Me.slueFormatos.Tag = ""
        '
        'slueViewFormatoFac
        '
        Me.slueViewFormatoFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFac.Name = "slueViewFormatoFac"
        Me.slueViewFormatoFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFac.OptionsView.ShowGroupPanel = False
        '
        'cmdImprimirHR
        '
        Me.cmdImprimirHR.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdImprimirHR.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImprimirHR.Appearance.Options.UseBackColor = True
        Me.cmdImprimirHR.Appearance.Options.UseFont = True
        Me.cmdImprimirHR.Appearance.Options.UseTextOptions = True
        Me.cmdImprimirHR.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdImprimirHR.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdImprimirHR.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdImprimirHR.AppearanceHovered.Options.UseBackColor = True
        Me.cmdImprimirHR.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdImprimirHR.AppearancePressed.Options.UseBackColor = True
        Me.cmdImprimirHR.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdImprimirHR.ImageOptions.SvgImage = CType(resources.GetObject("cmdImprimirHR.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdImprimirHR.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdImprimirHR.Location = New System.Drawing.Point(0, 0)
        Me.cmdImprimirHR.Name = "cmdImprimirHR"
        Me.cmdImprimirHR.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdImprimirHR.Size = New System.Drawing.Size(256, 70)
        Me.cmdImprimirHR.TabIndex = 1729
        Me.cmdImprimirHR.Text = "IMPRIMIR HOJA DE RUTA"
        '
        'HtmlContentControl33
        '
        Me.HtmlContentControl33.Controls.Add(Me.aceExporDocuTecnicos)
        Me.HtmlContentControl33.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl33.HtmlTemplate.Styles = resources.GetString("HtmlContentControl33.HtmlTemplate.Styles")
        Me.HtmlContentControl33.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""aceExporDocuTecnicos"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl33.Location = New System.Drawing.Point(11, 86)
        Me.HtmlContentControl33.Name = "HtmlContentControl33"
        Me.HtmlContentControl33.Size = New System.Drawing.Size(136, 74)
        Me.HtmlContentControl33.TabIndex = 2504
        Me.HtmlContentControl33.TabStop = False
        '
        'aceExporDocuTecnicos
        '
        Me.aceExporDocuTecnicos.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.aceExporDocuTecnicos.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aceExporDocuTecnicos.Appearance.Options.UseBackColor = True
        Me.aceExporDocuTecnicos.Appearance.Options.UseFont = True
        Me.aceExporDocuTecnicos.Appearance.Options.UseTextOptions = True
        Me.aceExporDocuTecnicos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.aceExporDocuTecnicos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.aceExporDocuTecnicos.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.aceExporDocuTecnicos.AppearanceHovered.Options.UseBackColor = True
        Me.aceExporDocuTecnicos.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.aceExporDocuTecnicos.AppearancePressed.Options.UseBackColor = True
        Me.aceExporDocuTecnicos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.aceExporDocuTecnicos.ImageOptions.SvgImage = CType(resources.GetObject("aceExporDocuTecnicos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceExporDocuTecnicos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceExporDocuTecnicos.Location = New System.Drawing.Point(11, 11)
        Me.aceExporDocuTecnicos.Name = "aceExporDocuTecnicos"
        Me.aceExporDocuTecnicos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.aceExporDocuTecnicos.Size = New System.Drawing.Size(114, 50)
        Me.aceExporDocuTecnicos.TabIndex = 1729
        Me.aceExporDocuTecnicos.Text = "DOCUMENTACION OPERARIOS"
        '
        'HtmlContentControl34
        '
        Me.HtmlContentControl34.Controls.Add(Me.cmdAsignarOper)
        Me.HtmlContentControl34.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl34.HtmlTemplate.Styles = resources.GetString("HtmlContentControl34.HtmlTemplate.Styles")
        Me.HtmlContentControl34.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "<input name=""cmdAsignarOper"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.HtmlContentControl34.Location = New System.Drawing.Point(11, 166)
        Me.HtmlContentControl34.Name = "HtmlContentControl34"
        Me.HtmlContentControl34.Size = New System.Drawing.Size(136, 74)
        Me.HtmlContentControl34.TabIndex = 2505
        Me.HtmlContentControl34.TabStop = False
        '
        'cmdAsignarOper
        '
        Me.cmdAsignarOper.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.cmdAsignarOper.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAsignarOper.Appearance.Options.UseBackColor = True
        Me.cmdAsignarOper.Appearance.Options.UseFont = True
        Me.cmdAsignarOper.Appearance.Options.UseTextOptions = True
        Me.cmdAsignarOper.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.cmdAsignarOper.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdAsignarOper.AppearanceHovered.BackColor = System.Drawing.Color.LemonChiffon
        Me.cmdAsignarOper.AppearanceHovered.Options.UseBackColor = True
        Me.cmdAsignarOper.AppearancePressed.BackColor = System.Drawing.Color.Red
        Me.cmdAsignarOper.AppearancePressed.Options.UseBackColor = True
        Me.cmdAsignarOper.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.cmdAsignarOper.ImageOptions.SvgImage = CType(resources.GetObject("cmdAsignarOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAsignarOper.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAsignarOper.Location = New System.Drawing.Point(11, 11)
        Me.cmdAsignarOper.Name = "cmdAsignarOper"
        Me.cmdAsignarOper.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAsignarOper.Size = New System.Drawing.Size(114, 50)
        Me.cmdAsignarOper.TabIndex = 1729
        Me.cmdAsignarOper.Text = "ASIGNAR OPERARIOS"
        '
        'NavigationPage14
        '
        Me.NavigationPage14.Caption = "NavigationPage14"
        Me.NavigationPage14.Controls.Add(Me.CtlAsignarOperariosCRM1)
        Me.NavigationPage14.Controls.Add(Me.LabelControl1)
        Me.NavigationPage14.Name = "NavigationPage14"
        Me.NavigationPage14.Size = New System.Drawing.Size(1928, 751)
        '
        'CtlAsignarOperariosCRM1
        '
        Me.CtlAsignarOperariosCRM1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlAsignarOperariosCRM1.Location = New System.Drawing.Point(0, 0)
        Me.CtlAsignarOperariosCRM1.Name = "CtlAsignarOperariosCRM1"
        Me.CtlAsignarOperariosCRM1.Size = New System.Drawing.Size(1913, 751)
        Me.CtlAsignarOperariosCRM1.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1913, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 751)
        Me.LabelControl1.TabIndex = 2295
        '
        'PanelControl1
        '
        Me.PanelControl1.AccessibleName = ""
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdInstalacion)
        Me.PanelControl1.Controls.Add(Me.cmdSalirAsignarOper)
        Me.PanelControl1.Controls.Add(Me.lblProyecto)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1928, 26)
        Me.PanelControl1.TabIndex = 2481
        '
        'cmdInstalacion
        '
        Me.cmdInstalacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInstalacion.Appearance.Options.UseFont = True
        Me.cmdInstalacion.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdInstalacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdInstalacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdInstalacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdInstalacion.Location = New System.Drawing.Point(60, 0)
        Me.cmdInstalacion.Name = "cmdInstalacion"
        Me.cmdInstalacion.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdInstalacion.Size = New System.Drawing.Size(164, 26)
        Me.cmdInstalacion.TabIndex = 2474
        Me.cmdInstalacion.Text = "Conforme Instalación"
        '
        'cmdSalirAsignarOper
        '
        Me.cmdSalirAsignarOper.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSalirAsignarOper.Appearance.Options.UseFont = True
        Me.cmdSalirAsignarOper.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdSalirAsignarOper.ImageOptions.SvgImage = CType(resources.GetObject("cmdSalirAsignarOper.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSalirAsignarOper.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdSalirAsignarOper.Location = New System.Drawing.Point(0, 0)
        Me.cmdSalirAsignarOper.Name = "cmdSalirAsignarOper"
        Me.cmdSalirAsignarOper.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdSalirAsignarOper.Size = New System.Drawing.Size(60, 26)
        Me.cmdSalirAsignarOper.TabIndex = 2418
        Me.cmdSalirAsignarOper.Text = "Salir"
        Me.cmdSalirAsignarOper.Visible = False
        '
        'lblProyecto
        '
        Me.lblProyecto.AccessibleName = "COLORSKIN"
        Me.lblProyecto.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblProyecto.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProyecto.Appearance.Options.UseBackColor = True
        Me.lblProyecto.Appearance.Options.UseFont = True
        Me.lblProyecto.Appearance.Options.UseTextOptions = True
        Me.lblProyecto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblProyecto.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblProyecto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblProyecto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProyecto.Location = New System.Drawing.Point(0, 0)
        Me.lblProyecto.Name = "lblProyecto"
        Me.lblProyecto.Size = New System.Drawing.Size(1928, 26)
        Me.lblProyecto.TabIndex = 2473
        Me.lblProyecto.Text = "PROYECTO"
        '
        'TabGastos
        '
        Me.TabGastos.Caption = "Gastos"
        Me.TabGastos.Controls.Add(Me.PanelControl6)
        Me.TabGastos.ImageOptions.SvgImage = CType(resources.GetObject("TabGastos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabGastos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabGastos.Name = "TabGastos"
        Me.TabGastos.Size = New System.Drawing.Size(1928, 777)
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.TabPane1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1928, 777)
        Me.PanelControl6.TabIndex = 1
        '
        'TabPane1
        '
        Me.TabPane1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
    End Sub

End Class
