Partial Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPresuEventos))
        Me.cmdGuardarFuente.Name = "cmdGuardarFuente"
        Me.cmdGuardarFuente.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGuardarFuente.Size = New System.Drawing.Size(74, 53)
        Me.cmdGuardarFuente.TabIndex = 1142
        Me.cmdGuardarFuente.Text = "Aceptar"
        Me.ColorFuente.EditValue = System.Drawing.Color.Black
        Me.ColorFuente.Location = New System.Drawing.Point(875, 19)
        Me.ColorFuente.Name = "ColorFuente"
        Me.ColorFuente.Properties.AdvancedModeOptions.Label = "Color Fuente:"
        Me.ColorFuente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColorFuente.Properties.Appearance.Options.UseFont = True
        Me.ColorFuente.Properties.AutoHeight = False
        Me.ColorFuente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ColorFuente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorFuente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.ColorFuente.Size = New System.Drawing.Size(139, 53)
        Me.ColorFuente.TabIndex = 1144
        Me.feFuenteLinea.Location = New System.Drawing.Point(175, 19)
        Me.feFuenteLinea.Name = "feFuenteLinea"
        Me.feFuenteLinea.Properties.AdvancedModeOptions.Label = "Tipo Fuente:"
        Me.feFuenteLinea.Properties.AutoHeight = False
        Me.feFuenteLinea.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.feFuenteLinea.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.feFuenteLinea.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.feFuenteLinea.Size = New System.Drawing.Size(220, 53)
        Me.feFuenteLinea.TabIndex = 83
        Me.seTamaño.EditValue = New Decimal(New Integer() {8, 0, 0, 0})
        Me.seTamaño.Location = New System.Drawing.Point(788, 19)
        Me.seTamaño.Name = "seTamaño"
        Me.seTamaño.Properties.AccessibleName = "Entero"
        Me.seTamaño.Properties.AdvancedModeOptions.Label = "Tamaño:"
        Me.seTamaño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.seTamaño.Properties.Appearance.Options.UseFont = True
        Me.seTamaño.Properties.AutoHeight = False
        Me.seTamaño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.seTamaño.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.seTamaño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.seTamaño.Size = New System.Drawing.Size(86, 53)
        Me.seTamaño.TabIndex = 84
        Me.LabelControl17.AccessibleName = "COLORSKIN"
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.Appearance.Options.UseForeColor = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl17.Location = New System.Drawing.Point(1204, 19)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(880, 53)
        Me.LabelControl17.TabIndex = 2496
        Me.LabelControl8.AccessibleName = "COLORSKIN"
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseForeColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(0, 19)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(175, 53)
        Me.LabelControl8.TabIndex = 2495
        Me.chkTachado.Location = New System.Drawing.Point(696, 19)
        Me.chkTachado.Name = "chkTachado"
        Me.chkTachado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTachado.Properties.Appearance.Options.UseFont = True
        Me.chkTachado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkTachado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkTachado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkTachado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkTachado.Properties.AutoHeight = False
        Me.chkTachado.Properties.Caption = "Tachado"
        Me.chkTachado.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkTachado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkTachado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkTachado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkTachado.Size = New System.Drawing.Size(91, 53)
        Me.chkTachado.TabIndex = 2287
        Me.chkTachado.Tag = ""
        Me.chkSubrayado.Location = New System.Drawing.Point(578, 19)
        Me.chkSubrayado.Name = "chkSubrayado"
        Me.chkSubrayado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubrayado.Properties.Appearance.Options.UseFont = True
        Me.chkSubrayado.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSubrayado.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkSubrayado.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkSubrayado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSubrayado.Properties.AutoHeight = False
        Me.chkSubrayado.Properties.Caption = "Subrayado"
        Me.chkSubrayado.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkSubrayado.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkSubrayado.Size = New System.Drawing.Size(118, 53)
        Me.chkSubrayado.TabIndex = 2286
        Me.chkSubrayado.Tag = ""
        Me.chkItalica.Location = New System.Drawing.Point(489, 19)
        Me.chkItalica.Name = "chkItalica"
        Me.chkItalica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkItalica.Properties.Appearance.Options.UseFont = True
        Me.chkItalica.Properties.Appearance.Options.UseTextOptions = True
        Me.chkItalica.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkItalica.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkItalica.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkItalica.Properties.AutoHeight = False
        Me.chkItalica.Properties.Caption = "Itálica"
        Me.chkItalica.Properties.CheckBoxOptions.Style = CType(1, DevExpress.XtraEditors.Controls.CheckBoxStyle)
        Me.chkItalica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkItalica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkItalica.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkItalica.Size = New System.Drawing.Size(91, 53)
        Me.chkItalica.TabIndex = 2285
        Me.chkItalica.Tag = ""
        Me.gridDetallesView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.gridDetallesBand})
        Me.BehaviorManager1.SetBehaviors(Me.gridDetallesView, New DevExpress.Utils.Behaviors.Behavior() {DevExpress.Utils.DragDrop.DragDropBehavior.Create(GetType(DevExpress.XtraGrid.Extensions.ColumnViewDragDropSource), True, True, True, True, Me.DDGridDetallesView)})
        Me.gridDetallesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gridDetallesView.GridControl = Me.gridDetalles
        Me.gridDetallesView.Name = "gridDetallesView"
        Me.gridDetallesView.OptionsSelection.MultiSelect = True
        Me.gridDetallesView.OptionsView.ShowGroupPanel = False
        Me.gridDetallesBand.Name = "gridDetallesBand"
        Me.gridDetallesBand.VisibleIndex = 0
        Me.gridDetalles.AllowDrop = True
        Me.gridDetalles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridDetalles.Location = New System.Drawing.Point(0, 25)
        Me.gridDetalles.MainView = Me.gridDetallesView
        Me.gridDetalles.Name = "gridDetalles"
        Me.gridDetalles.Size = New System.Drawing.Size(1937, 412)
        Me.gridDetalles.TabIndex = 1599
        Me.gridDetalles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridDetallesView})
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.slueSerieFac)
        Me.PanelControl5.Controls.Add(Me.LabelControl25)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        Me.PanelControl5.Controls.Add(Me.tnpBotonera)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1937, 48)
        Me.PanelControl5.TabIndex = 2514
        Me.slueSerieFac.EditValue = ""
        Me.slueSerieFac.Location = New System.Drawing.Point(1440, 10)
        Me.slueSerieFac.Name = "slueSerieFac"
        Me.slueSerieFac.Properties.AccessibleName = "TEXTO"
        Me.slueSerieFac.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerieFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieFac.Properties.Appearance.Options.UseFont = True
        Me.slueSerieFac.Properties.AutoHeight = False
        Me.slueSerieFac.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieFac.Properties.NullText = ""
        Me.slueSerieFac.Properties.PopupView = Me.slueSerieFacView
        Me.slueSerieFac.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieFac.Size = New System.Drawing.Size(81, 36)
        Me.slueSerieFac.TabIndex = 2525
        Me.slueSerieFac.Tag = ""
        Me.slueSerieFac.ToolTipTitle = "Serie del Documento"
        Me.slueSerieFac.Visible = False
        Me.slueSerieFacView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueSerieFacView.Name = "slueSerieFacView"
        Me.slueSerieFacView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueSerieFacView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueSerieFacView.OptionsView.ShowGroupPanel = False
        Me.LabelControl25.AccessibleName = "NOCAMBIAR"
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Gold
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1937, 4)
        Me.LabelControl25.TabIndex = 2524
        Me.TileNavPane2.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Buttons.Add(Me.cmdRegAnterior)
        Me.TileNavPane2.Buttons.Add(Me.nbInfo)
        Me.TileNavPane2.Buttons.Add(Me.cmdRegSiguiente)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory6"
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(1440, 10)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(435, 36)
        Me.TileNavPane2.TabIndex = 2523
        Me.TileNavPane2.Text = "1"
        Me.cmdRegAnterior.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdRegAnterior.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegAnterior.Appearance.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegAnterior.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegAnterior.AppearanceHovered.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegAnterior.AppearanceSelected.Options.UseFont = True
        Me.cmdRegAnterior.Caption = Nothing
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        Me.nbInfo.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbInfo.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbInfo.Appearance.Options.UseFont = True
        Me.nbInfo.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfo.AppearanceDisabled.Options.UseFont = True
        Me.nbInfo.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfo.AppearanceHovered.Options.UseFont = True
        Me.nbInfo.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.nbInfo.AppearanceSelected.Options.UseFont = True
        Me.nbInfo.Caption = "PRESUPUESTOS CLIENTES"
        Me.nbInfo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInfo.Name = "nbInfo"
        Me.cmdRegSiguiente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdRegSiguiente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.Appearance.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegSiguiente.AppearanceHovered.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegSiguiente.AppearanceSelected.Options.UseFont = True
        Me.cmdRegSiguiente.Caption = Nothing
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        Me.tnpBotonera.AccessibleName = "TRANSPARENTE"
        Me.tnpBotonera.BackColor = System.Drawing.Color.Transparent
        Me.tnpBotonera.Buttons.Add(Me.nbCerrar)
        Me.tnpBotonera.Buttons.Add(Me.aceBuscar)
        Me.tnpBotonera.Buttons.Add(Me.NavButton3)
        Me.tnpBotonera.Buttons.Add(Me.nbModoBarra)
        Me.tnpBotonera.Buttons.Add(Me.nbFirma)
        Me.tnpBotonera.Buttons.Add(Me.nbAdjuntos)
        Me.tnpBotonera.Buttons.Add(Me.nbConversa)
        Me.tnpBotonera.Buttons.Add(Me.nbIncidencias)
        Me.tnpBotonera.Buttons.Add(Me.nbCrm)
        Me.tnpBotonera.Buttons.Add(Me.nbCrearVariosPed)
        Me.tnpBotonera.Buttons.Add(Me.cmdFacturarDoc)
        Me.tnpBotonera.Buttons.Add(Me.cmdCrearFacDePresu)
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory4"
        Me.tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(0, 10)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(1440, 36)
        Me.tnpBotonera.TabIndex = 1702
        Me.nbCerrar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCerrar.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbCerrar.Appearance.Options.UseFont = True
        Me.nbCerrar.Caption = "Salir"
        Me.nbCerrar.ImageOptions.SvgImage = CType(resources.GetObject("nbCerrar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCerrar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCerrar.Name = "nbCerrar"
        Me.aceBuscar.Caption = "BUSCAR"
        Me.aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceBuscar.Name = "aceBuscar"
        Me.NavButton3.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.NavButton3.Caption = Nothing
        Me.NavButton3.Enabled = False
        Me.NavButton3.Name = "NavButton3"
        Me.NavButton3.Padding = New System.Windows.Forms.Padding(48, -1, -1, -1)
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.Gold
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.Black
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        Me.nbFirma.Caption = "Firma Digital"
        Me.nbFirma.ImageOptions.SvgImage = CType(resources.GetObject("nbFirma.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbFirma.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbFirma.Name = "nbFirma"
        Me.nbFirma.Padding = New System.Windows.Forms.Padding(9)
        Me.nbFirma.Visible = False
        Me.nbAdjuntos.Caption = "Adjuntos"
        Me.nbAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAdjuntos.Name = "nbAdjuntos"
        Me.nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbConversa.Caption = "Conversaciones"
        Me.nbConversa.ImageOptions.SvgImage = CType(resources.GetObject("nbConversa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConversa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConversa.Name = "nbConversa"
        Me.nbIncidencias.Caption = "Incidencias"
        Me.nbIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("nbIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbIncidencias.Name = "nbIncidencias"
        Me.nbCrm.Caption = "CRM"
        Me.nbCrm.ImageOptions.SvgImage = CType(resources.GetObject("nbCrm.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCrm.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCrm.Name = "nbCrm"
        Me.nbCrearVariosPed.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbCrearVariosPed.Caption = "Pedidos Agrupando F. de Inicio Artículos"
        Me.nbCrearVariosPed.ImageOptions.SvgImage = CType(resources.GetObject("nbCrearVariosPed.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCrearVariosPed.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCrearVariosPed.Name = "nbCrearVariosPed"
        Me.nbCrearVariosPed.Visible = False
        Me.cmdFacturarDoc.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdFacturarDoc.Caption = "Pedido"
        Me.cmdFacturarDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdFacturarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFacturarDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFacturarDoc.Name = "cmdFacturarDoc"
        Me.cmdFacturarDoc.Visible = False
        Me.cmdCrearFacDePresu.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdCrearFacDePresu.Caption = "Factura"
        Me.cmdCrearFacDePresu.ImageOptions.SvgImage = CType(resources.GetObject("cmdCrearFacDePresu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCrearFacDePresu.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCrearFacDePresu.Name = "cmdCrearFacDePresu"
        Me.cmdCrearFacDePresu.Visible = False
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1952, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 822)
        Me.LabelControl1.TabIndex = 2533
        Me.txtImporteTotal.EditValue = ""
        Me.txtImporteTotal.Enabled = False
        Me.txtImporteTotal.Location = New System.Drawing.Point(1645, 19)
        Me.txtImporteTotal.Name = "txtImporteTotal"
        Me.txtImporteTotal.Properties.AccessibleName = "Importe"
        Me.txtImporteTotal.Properties.AdvancedModeOptions.Label = "Total Presupuesto:"
        Me.txtImporteTotal.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtImporteTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteTotal.Properties.Appearance.Options.UseFont = True
        Me.txtImporteTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteTotal.Properties.AutoHeight = False
        Me.txtImporteTotal.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporteTotal.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteTotal.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporteTotal.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImporteTotal.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImporteTotal.Properties.MaskSettings.Set("mask", "c")
        Me.txtImporteTotal.Properties.NullText = "0"
        Me.txtImporteTotal.Properties.ReadOnly = True
        Me.txtImporteTotal.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporteTotal.Properties.UseMaskAsDisplayFormat = True
        Me.txtImporteTotal.Size = New System.Drawing.Size(194, 56)
        Me.txtImporteTotal.TabIndex = 472
        Me.txtImporteTotal.Tag = "numTotalPresupuesto"
        Me.txtImporteTotal.ToolTipTitle = "Importe Total Presupuesto"
        Me.txtImpBruto.EditValue = ""
        Me.txtImpBruto.Enabled = False
        Me.txtImpBruto.Location = New System.Drawing.Point(517, 19)
        Me.txtImpBruto.Name = "txtImpBruto"
        Me.txtImpBruto.Properties.AccessibleName = "Importe"
        Me.txtImpBruto.Properties.AdvancedModeOptions.Label = "Importe Bruto:"
        Me.txtImpBruto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImpBruto.Properties.Appearance.Options.UseFont = True
        Me.txtImpBruto.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImpBruto.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImpBruto.Properties.AutoHeight = False
        Me.txtImpBruto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImpBruto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImpBruto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImpBruto.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtImpBruto.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtImpBruto.Properties.MaskSettings.Set("mask", "c")
        Me.txtImpBruto.Properties.NullText = "0"
        Me.txtImpBruto.Properties.ReadOnly = True
        Me.txtImpBruto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImpBruto.Properties.UseMaskAsDisplayFormat = True
        Me.txtImpBruto.Size = New System.Drawing.Size(104, 53)
        Me.txtImpBruto.TabIndex = 472
        Me.txtImpBruto.Tag = "numImpBruto"
        Me.txtImpBruto.ToolTipTitle = "Importe Bruto"
        Me.txtTotalIva.EditValue = ""
        Me.txtTotalIva.Enabled = False
        Me.txtTotalIva.Location = New System.Drawing.Point(1540, 19)
        Me.txtTotalIva.Name = "txtTotalIva"
        Me.txtTotalIva.Properties.AccessibleName = "Importe"
        Me.txtTotalIva.Properties.AdvancedModeOptions.Label = "Importe IVA:"
        Me.txtTotalIva.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalIva.Properties.Appearance.Options.UseFont = True
        Me.txtTotalIva.Properties.Appearance.Options.UseTextOptions = True
        Me.txtTotalIva.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtTotalIva.Properties.AutoHeight = False
        Me.txtTotalIva.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTotalIva.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTotalIva.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtTotalIva.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTotalIva.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtTotalIva.Properties.MaskSettings.Set("mask", "c")
        Me.txtTotalIva.Properties.NullText = "0"
        Me.txtTotalIva.Properties.ReadOnly = True
        Me.txtTotalIva.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTotalIva.Properties.UseMaskAsDisplayFormat = True
        Me.txtTotalIva.Size = New System.Drawing.Size(104, 53)
        Me.txtTotalIva.TabIndex = 472
        Me.txtTotalIva.Tag = "numTotalIva"
        Me.txtTotalIva.ToolTipTitle = "Total IVA"
        Me.txtPortes.EditValue = ""
        Me.txtPortes.Location = New System.Drawing.Point(622, 19)
        Me.txtPortes.Name = "txtPortes"
        Me.txtPortes.Properties.AccessibleName = "Importe"
        Me.txtPortes.Properties.AdvancedModeOptions.Label = "Portes:"
        Me.txtPortes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPortes.Properties.Appearance.Options.UseFont = True
        Me.txtPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPortes.Properties.AutoHeight = False
        Me.txtPortes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPortes.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPortes.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPortes.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPortes.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtPortes.Properties.MaskSettings.Set("mask", "c")
        Me.txtPortes.Properties.NullText = "0"
        Me.txtPortes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPortes.Properties.UseMaskAsDisplayFormat = True
        Me.txtPortes.Size = New System.Drawing.Size(81, 53)
        Me.txtPortes.TabIndex = 472
        Me.txtPortes.Tag = "numPortes"
        Me.txtPortes.ToolTipTitle = "Portes"
        Me.txtPorDtoComerial.EditValue = ""
        Me.txtPorDtoComerial.Location = New System.Drawing.Point(834, 19)
        Me.txtPorDtoComerial.Name = "txtPorDtoComerial"
        Me.txtPorDtoComerial.Properties.AccessibleName = "Porcentaje"
        Me.txtPorDtoComerial.Properties.AdvancedModeOptions.Label = "% Descuento Comercial:"
        Me.txtPorDtoComerial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPorDtoComerial.Properties.Appearance.Options.UseFont = True
        Me.txtPorDtoComerial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPorDtoComerial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPorDtoComerial.Properties.AutoHeight = False
        Me.txtPorDtoComerial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPorDtoComerial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPorDtoComerial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("mask", "P")
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtPorDtoComerial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtPorDtoComerial.Properties.NullText = "0"
        Me.txtPorDtoComerial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPorDtoComerial.Properties.UseMaskAsDisplayFormat = True
        Me.txtPorDtoComerial.Size = New System.Drawing.Size(150, 53)
        Me.txtPorDtoComerial.TabIndex = 472
        Me.txtPorDtoComerial.Tag = "numPorDtoPP"
        Me.txtPorDtoComerial.ToolTipTitle = "Porcentaje Descuento Comercial"
        Me.txtBaseImponible.EditValue = ""
        Me.txtBaseImponible.Enabled = False
        Me.txtBaseImponible.Location = New System.Drawing.Point(1426, 19)
        Me.txtBaseImponible.Name = "txtBaseImponible"
        Me.txtBaseImponible.Properties.AccessibleName = "Importe"
        Me.txtBaseImponible.Properties.AdvancedModeOptions.Label = "Base Imponible:"
        Me.txtBaseImponible.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBaseImponible.Properties.Appearance.Options.UseFont = True
        Me.txtBaseImponible.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBaseImponible.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtBaseImponible.Properties.AutoHeight = False
        Me.txtBaseImponible.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtBaseImponible.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtBaseImponible.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtBaseImponible.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtBaseImponible.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtBaseImponible.Properties.MaskSettings.Set("mask", "c")
        Me.txtBaseImponible.Properties.NullText = "0"
        Me.txtBaseImponible.Properties.ReadOnly = True
        Me.txtBaseImponible.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtBaseImponible.Properties.UseMaskAsDisplayFormat = True
        Me.txtBaseImponible.Size = New System.Drawing.Size(113, 53)
        Me.txtBaseImponible.TabIndex = 472
        Me.txtBaseImponible.Tag = "numTotalImporte"
        Me.txtBaseImponible.ToolTipTitle = "Base Imponible"
        Me.txtDtoMaterial.EditValue = ""
        Me.txtDtoMaterial.Enabled = False
        Me.txtDtoMaterial.Location = New System.Drawing.Point(704, 19)
        Me.txtDtoMaterial.Name = "txtDtoMaterial"
        Me.txtDtoMaterial.Properties.AccessibleName = "Importe"
        Me.txtDtoMaterial.Properties.AdvancedModeOptions.Label = "Descuento Artículos:"
        Me.txtDtoMaterial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDtoMaterial.Properties.Appearance.Options.UseFont = True
        Me.txtDtoMaterial.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDtoMaterial.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtDtoMaterial.Properties.AutoHeight = False
        Me.txtDtoMaterial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDtoMaterial.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDtoMaterial.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDtoMaterial.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtDtoMaterial.Properties.MaskSettings.Set("mask", "c")
        Me.txtDtoMaterial.Properties.NullText = "0"
        Me.txtDtoMaterial.Properties.ReadOnly = True
        Me.txtDtoMaterial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDtoMaterial.Properties.UseMaskAsDisplayFormat = True
        Me.txtDtoMaterial.Size = New System.Drawing.Size(129, 53)
        Me.txtDtoMaterial.TabIndex = 472
        Me.txtDtoMaterial.Tag = "numDtoTotal"
        Me.txtDtoMaterial.ToolTipTitle = "Importe Descuento Material"
    End Sub

End Class
