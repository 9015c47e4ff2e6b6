<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSeguimiento
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSeguimiento))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.TileNavCategory1 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.sbAñadir = New DevExpress.XtraEditors.SimpleButton()
        Me.lblAvisos = New DevExpress.XtraEditors.LabelControl()
        Me.dtFechaProxAviso = New DevExpress.XtraEditors.DateEdit()
        Me.rgAvisos = New DevExpress.XtraEditors.RadioGroup()
        Me.txtConversacion = New DevExpress.XtraEditors.MemoEdit()
        Me.grdConversaciones = New DevExpress.XtraGrid.GridControl()
        Me.grdConversacionesView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colnumId = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfecFechaSeg = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colHora = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrComentariosSeg = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrUsuario = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdActu = New DevExpress.XtraEditors.SimpleButton()
        Me.lblNombreEvento = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        CType(Me.dtFechaProxAviso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaProxAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rgAvisos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConversacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdConversaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdConversacionesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TileNavCategory1
        '
        Me.TileNavCategory1.Name = "TileNavCategory1"
        Me.TileNavCategory1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'sbAñadir
        '
        Me.sbAñadir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sbAñadir.Appearance.Options.UseFont = True
        Me.sbAñadir.ImageOptions.SvgImage = CType(resources.GetObject("sbAñadir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.sbAñadir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.sbAñadir.Location = New System.Drawing.Point(484, 68)
        Me.sbAñadir.Name = "sbAñadir"
        Me.sbAñadir.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.sbAñadir.Size = New System.Drawing.Size(79, 36)
        Me.sbAñadir.TabIndex = 1803
        Me.sbAñadir.Text = "Aceptar"
        '
        'lblAvisos
        '
        Me.lblAvisos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvisos.Appearance.Options.UseFont = True
        Me.lblAvisos.Appearance.Options.UseTextOptions = True
        Me.lblAvisos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblAvisos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Bottom
        Me.lblAvisos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblAvisos.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.lblAvisos.Location = New System.Drawing.Point(720, 4)
        Me.lblAvisos.Name = "lblAvisos"
        Me.lblAvisos.Size = New System.Drawing.Size(122, 15)
        Me.lblAvisos.TabIndex = 1616
        Me.lblAvisos.Text = "Próximo Contacto en..."
        Me.lblAvisos.Visible = False
        '
        'dtFechaProxAviso
        '
        Me.dtFechaProxAviso.EditValue = ""
        Me.dtFechaProxAviso.EnterMoveNextControl = True
        Me.dtFechaProxAviso.Location = New System.Drawing.Point(805, 54)
        Me.dtFechaProxAviso.Name = "dtFechaProxAviso"
        Me.dtFechaProxAviso.Properties.AdvancedModeOptions.Label = "Próximo Contacto:"
        Me.dtFechaProxAviso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaProxAviso.Properties.Appearance.Options.UseFont = True
        Me.dtFechaProxAviso.Properties.AutoHeight = False
        Me.dtFechaProxAviso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaProxAviso.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaProxAviso.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaProxAviso.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.TouchUI
        Me.dtFechaProxAviso.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaProxAviso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.dtFechaProxAviso.Properties.EditFormat.FormatString = ""
        Me.dtFechaProxAviso.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.[Default]
        Me.dtFechaProxAviso.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaProxAviso.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaProxAviso.Properties.UseReadOnlyAppearance = False
        Me.dtFechaProxAviso.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaProxAviso.Size = New System.Drawing.Size(135, 36)
        Me.dtFechaProxAviso.TabIndex = 1614
        Me.dtFechaProxAviso.Tag = ""
        Me.dtFechaProxAviso.Visible = False
        '
        'rgAvisos
        '
        Me.rgAvisos.Location = New System.Drawing.Point(720, 22)
        Me.rgAvisos.Name = "rgAvisos"
        Me.rgAvisos.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgAvisos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgAvisos.Properties.Appearance.Options.UseBorderColor = True
        Me.rgAvisos.Properties.Appearance.Options.UseFont = True
        Me.rgAvisos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rgAvisos.Properties.Columns = 4
        Me.rgAvisos.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.rgAvisos.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "7 Días"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "15 Días"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "30 Días")})
        Me.rgAvisos.Size = New System.Drawing.Size(220, 29)
        Me.rgAvisos.TabIndex = 1612
        Me.rgAvisos.Visible = False
        '
        'txtConversacion
        '
        Me.txtConversacion.Location = New System.Drawing.Point(0, 55)
        Me.txtConversacion.Name = "txtConversacion"
        Me.txtConversacion.Properties.AdvancedModeOptions.Label = "Introduzca el Texto:"
        Me.txtConversacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConversacion.Properties.Appearance.Options.UseFont = True
        Me.txtConversacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtConversacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtConversacion.Size = New System.Drawing.Size(473, 49)
        Me.txtConversacion.TabIndex = 1623
        Me.txtConversacion.Tag = "strNotas"
        Me.txtConversacion.ToolTipTitle = "Observaciones"
        '
        'grdConversaciones
        '
        Me.grdConversaciones.Cursor = System.Windows.Forms.Cursors.Default
        Me.grdConversaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdConversaciones.Location = New System.Drawing.Point(2, 2)
        Me.grdConversaciones.MainView = Me.grdConversacionesView
        Me.grdConversaciones.Name = "grdConversaciones"
        Me.grdConversaciones.Size = New System.Drawing.Size(948, 571)
        Me.grdConversaciones.TabIndex = 1804
        Me.grdConversaciones.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdConversacionesView})
        '
        'grdConversacionesView
        '
        Me.grdConversacionesView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdConversacionesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colnumId, Me.colfecFechaSeg, Me.colHora, Me.colstrComentariosSeg, Me.colstrUsuario})
        Me.grdConversacionesView.ColumnSet.GroupColumn = Me.colfecFechaSeg
        Me.grdConversacionesView.GridControl = Me.grdConversaciones
        Me.grdConversacionesView.Name = "grdConversacionesView"
        Me.grdConversacionesView.OptionsFind.FindDelay = 100
        Me.grdConversacionesView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.grdConversacionesView.OptionsTiles.GroupTextPadding = New System.Windows.Forms.Padding(12, 8, 12, 8)
        Me.grdConversacionesView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Flat
        Me.grdConversacionesView.OptionsTiles.IndentBetweenGroups = 0
        Me.grdConversacionesView.OptionsTiles.IndentBetweenItems = 0
        Me.grdConversacionesView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(0)
        Me.grdConversacionesView.OptionsTiles.ItemSize = New System.Drawing.Size(365, 110)
        Me.grdConversacionesView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.ItemSize
        Me.grdConversacionesView.OptionsTiles.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.grdConversacionesView.OptionsTiles.Padding = New System.Windows.Forms.Padding(0)
        Me.grdConversacionesView.OptionsTiles.RowCount = 0
        Me.grdConversacionesView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colfecFechaSeg, DevExpress.Data.ColumnSortOrder.Descending)})
        TableColumnDefinition1.Length.Value = 322.0R
        Me.grdConversacionesView.TileColumns.Add(TableColumnDefinition1)
        Me.grdConversacionesView.TileHtmlTemplate.Styles = resources.GetString("grdConversacionesView.TileHtmlTemplate.Styles")
        Me.grdConversacionesView.TileHtmlTemplate.Tag = "Tile Template"
        Me.grdConversacionesView.TileHtmlTemplate.Template = resources.GetString("grdConversacionesView.TileHtmlTemplate.Template")
        '
        'colnumId
        '
        Me.colnumId.FieldName = "numId"
        Me.colnumId.Name = "colnumId"
        Me.colnumId.Visible = True
        Me.colnumId.VisibleIndex = 0
        '
        'colfecFechaSeg
        '
        Me.colfecFechaSeg.FieldName = "fecFechaSeg"
        Me.colfecFechaSeg.Name = "colfecFechaSeg"
        Me.colfecFechaSeg.Visible = True
        Me.colfecFechaSeg.VisibleIndex = 1
        '
        'colHora
        '
        Me.colHora.DisplayFormat.FormatString = "t"
        Me.colHora.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.colHora.FieldName = "Hora"
        Me.colHora.Name = "colHora"
        Me.colHora.Visible = True
        Me.colHora.VisibleIndex = 2
        '
        'colstrComentariosSeg
        '
        Me.colstrComentariosSeg.FieldName = "strComentariosSeg"
        Me.colstrComentariosSeg.Name = "colstrComentariosSeg"
        Me.colstrComentariosSeg.Visible = True
        Me.colstrComentariosSeg.VisibleIndex = 3
        '
        'colstrUsuario
        '
        Me.colstrUsuario.FieldName = "strUsuario"
        Me.colstrUsuario.Name = "colstrUsuario"
        Me.colstrUsuario.Visible = True
        Me.colstrUsuario.VisibleIndex = 4
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.grdConversaciones)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(15, 134)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(952, 575)
        Me.PanelControl1.TabIndex = 1806
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.SearchControl1)
        Me.PanelControl3.Controls.Add(Me.cmdActu)
        Me.PanelControl3.Controls.Add(Me.lblNombreEvento)
        Me.PanelControl3.Controls.Add(Me.lblAvisos)
        Me.PanelControl3.Controls.Add(Me.dtFechaProxAviso)
        Me.PanelControl3.Controls.Add(Me.txtConversacion)
        Me.PanelControl3.Controls.Add(Me.rgAvisos)
        Me.PanelControl3.Controls.Add(Me.sbAñadir)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(15, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(952, 134)
        Me.PanelControl3.TabIndex = 1807
        '
        'cmdActu
        '
        Me.cmdActu.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActu.Appearance.Options.UseFont = True
        Me.cmdActu.ImageOptions.SvgImage = CType(resources.GetObject("cmdActu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActu.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActu.Location = New System.Drawing.Point(858, 94)
        Me.cmdActu.Name = "cmdActu"
        Me.cmdActu.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdActu.Size = New System.Drawing.Size(82, 24)
        Me.cmdActu.TabIndex = 1805
        Me.cmdActu.Text = "Actualizar"
        Me.cmdActu.Visible = False
        '
        'lblNombreEvento
        '
        Me.lblNombreEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNombreEvento.Appearance.Options.UseFont = True
        Me.lblNombreEvento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNombreEvento.Location = New System.Drawing.Point(6, 5)
        Me.lblNombreEvento.Name = "lblNombreEvento"
        Me.lblNombreEvento.Size = New System.Drawing.Size(708, 26)
        Me.lblNombreEvento.TabIndex = 1804
        Me.lblNombreEvento.Text = "CONVERSACIONES"
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(967, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 724)
        Me.LabelControl6.TabIndex = 1810
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl4.Location = New System.Drawing.Point(15, 709)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(952, 15)
        Me.LabelControl4.TabIndex = 1809
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(15, 724)
        Me.LabelControl5.TabIndex = 1808
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.grdConversaciones
        Me.SearchControl1.Location = New System.Drawing.Point(0, 110)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.AutoHeight = False
        Me.SearchControl1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem2.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem2)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem6.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem6)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem4.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem4)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem7.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origona" &
    "l"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem7)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem8.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem8.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem8)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem9.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem9.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem9)
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.SearchControl1.Properties.Client = Me.grdConversaciones
        Me.SearchControl1.Properties.FindDelay = 100
        Me.SearchControl1.Properties.NullValuePrompt = "Buscar..."
        Me.SearchControl1.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.Always
        Me.SearchControl1.Properties.ShowSearchButton = False
        Me.SearchControl1.Size = New System.Drawing.Size(185, 24)
        Me.SearchControl1.TabIndex = 2489
        '
        'frmSeguimiento
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(982, 724)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.LabelControl4)
        Me.Controls.Add(Me.PanelControl3)
        Me.Controls.Add(Me.LabelControl6)
        Me.Controls.Add(Me.LabelControl5)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSeguimiento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CONVERSACIONES"
        CType(Me.dtFechaProxAviso.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaProxAviso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rgAvisos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConversacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdConversaciones, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdConversacionesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TileNavCategory1 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents sbAñadir As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtFechaProxAviso As DevExpress.XtraEditors.DateEdit
    Friend WithEvents rgAvisos As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents txtConversacion As DevExpress.XtraEditors.MemoEdit
    Private WithEvents grdConversaciones As DevExpress.XtraGrid.GridControl
    Private WithEvents grdConversacionesView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colnumId As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colfecFechaSeg As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colHora As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colstrComentariosSeg As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colstrUsuario As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAvisos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNombreEvento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdActu As DevExpress.XtraEditors.SimpleButton
    Public WithEvents SearchControl1 As DevExpress.XtraEditors.SearchControl
End Class
