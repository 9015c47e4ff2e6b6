<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGruposPagosOperHR_Visor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGruposPagosOperHR_Visor))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.grdPagos = New DevExpress.XtraGrid.GridControl()
        Me.grdPagosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPagosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbPagado = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPendiente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.txtEvento = New DevExpress.XtraEditors.LabelControl()
        Me.txtIdEvento = New DevExpress.XtraEditors.TextEdit()
        Me.nbExpandir = New DevExpress.XtraEditors.SimpleButton()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        CType(Me.grdPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPagosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdPagos
        '
        Me.grdPagos.Location = New System.Drawing.Point(15, 104)
        Me.grdPagos.MainView = Me.grdPagosView
        Me.grdPagos.Name = "grdPagos"
        Me.grdPagos.Size = New System.Drawing.Size(935, 647)
        Me.grdPagos.TabIndex = 1814
        Me.grdPagos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdPagosView})
        '
        'grdPagosView
        '
        Me.grdPagosView.Appearance.Empty.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.ForwardDiagonal
        Me.grdPagosView.Appearance.Preview.Image = CType(resources.GetObject("grdPagosView.Appearance.Preview.Image"), System.Drawing.Image)
        Me.grdPagosView.Appearance.Preview.Options.UseImage = True
        Me.grdPagosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdPagosBand})
        Me.grdPagosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdPagosView.GridControl = Me.grdPagos
        Me.grdPagosView.Name = "grdPagosView"
        Me.grdPagosView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdPagosView.OptionsFind.FindDelay = 100
        Me.grdPagosView.OptionsView.ShowGroupPanel = False
        '
        'grdPagosBand
        '
        Me.grdPagosBand.Name = "grdPagosBand"
        Me.grdPagosBand.VisibleIndex = 0
        '
        'TileNavPane1
        '
        Me.TileNavPane1.Buttons.Add(Me.nbPagado)
        Me.TileNavPane1.Buttons.Add(Me.nbPendiente)
        '
        '
        '
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        '
        '
        '
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(645, 76)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(305, 26)
        Me.TileNavPane1.TabIndex = 2296
        '
        'nbPagado
        '
        Me.nbPagado.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPagado.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.nbPagado.Appearance.ForeColor = System.Drawing.Color.White
        Me.nbPagado.Appearance.Options.UseBackColor = True
        Me.nbPagado.Appearance.Options.UseForeColor = True
        Me.nbPagado.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPagado.AppearanceDisabled.Options.UseFont = True
        Me.nbPagado.AppearanceHovered.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.nbPagado.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPagado.AppearanceHovered.ForeColor = System.Drawing.Color.White
        Me.nbPagado.AppearanceHovered.Options.UseBackColor = True
        Me.nbPagado.AppearanceHovered.Options.UseFont = True
        Me.nbPagado.AppearanceHovered.Options.UseForeColor = True
        Me.nbPagado.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPagado.AppearanceSelected.Options.UseFont = True
        Me.nbPagado.Caption = "Importe Pagado:"
        Me.nbPagado.Name = "nbPagado"
        '
        'nbPendiente
        '
        Me.nbPendiente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbPendiente.Appearance.BackColor = System.Drawing.Color.Red
        Me.nbPendiente.Appearance.ForeColor = System.Drawing.Color.White
        Me.nbPendiente.Appearance.Options.UseBackColor = True
        Me.nbPendiente.Appearance.Options.UseForeColor = True
        Me.nbPendiente.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPendiente.AppearanceDisabled.Options.UseFont = True
        Me.nbPendiente.AppearanceHovered.BackColor = System.Drawing.Color.Red
        Me.nbPendiente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPendiente.AppearanceHovered.ForeColor = System.Drawing.Color.White
        Me.nbPendiente.AppearanceHovered.Options.UseBackColor = True
        Me.nbPendiente.AppearanceHovered.Options.UseFont = True
        Me.nbPendiente.AppearanceHovered.Options.UseForeColor = True
        Me.nbPendiente.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbPendiente.AppearanceSelected.Options.UseFont = True
        Me.nbPendiente.Caption = "Importe Pendiente:"
        Me.nbPendiente.Name = "nbPendiente"
        '
        'txtEvento
        '
        Me.txtEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvento.Appearance.Options.UseFont = True
        Me.txtEvento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtEvento.Location = New System.Drawing.Point(15, 26)
        Me.txtEvento.Name = "txtEvento"
        Me.txtEvento.Size = New System.Drawing.Size(593, 37)
        Me.txtEvento.TabIndex = 2298
        Me.txtEvento.Text = "..."
        '
        'txtIdEvento
        '
        Me.txtIdEvento.EditValue = 0
        Me.txtIdEvento.Enabled = False
        Me.txtIdEvento.EnterMoveNextControl = True
        Me.txtIdEvento.Location = New System.Drawing.Point(808, 22)
        Me.txtIdEvento.Name = "txtIdEvento"
        Me.txtIdEvento.Properties.AccessibleName = "Entero"
        Me.txtIdEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdEvento.Properties.Appearance.Options.UseFont = True
        Me.txtIdEvento.Properties.AutoHeight = False
        Me.txtIdEvento.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdEvento.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtIdEvento.Properties.MaskSettings.Set("mask", "d")
        Me.txtIdEvento.Size = New System.Drawing.Size(57, 23)
        Me.txtIdEvento.TabIndex = 2299
        Me.txtIdEvento.Tag = "numCodigo"
        Me.txtIdEvento.ToolTipTitle = "Código"
        Me.txtIdEvento.Visible = False
        '
        'nbExpandir
        '
        Me.nbExpandir.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbExpandir.Appearance.Options.UseFont = True
        Me.nbExpandir.ImageOptions.SvgImage = CType(resources.GetObject("nbExpandir.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbExpandir.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbExpandir.Location = New System.Drawing.Point(227, 76)
        Me.nbExpandir.Name = "nbExpandir"
        Me.nbExpandir.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.nbExpandir.Size = New System.Drawing.Size(112, 26)
        Me.nbExpandir.TabIndex = 2301
        Me.nbExpandir.Text = "Expandir Rejilla"
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdPagos
        Me.scBuscar.Location = New System.Drawing.Point(15, 78)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        superToolTip1.Items.Add(ToolTipTitleItem1)
        superToolTip1.Items.Add(ToolTipSeparatorItem1)
        superToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        superToolTip2.Items.Add(ToolTipTitleItem2)
        superToolTip2.Items.Add(ToolTipSeparatorItem2)
        superToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        superToolTip3.Items.Add(ToolTipTitleItem3)
        superToolTip3.Items.Add(ToolTipSeparatorItem3)
        superToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" & _
    "l"
        superToolTip4.Items.Add(ToolTipTitleItem4)
        superToolTip4.Items.Add(ToolTipSeparatorItem4)
        superToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        superToolTip5.Items.Add(ToolTipTitleItem5)
        superToolTip5.Items.Add(ToolTipSeparatorItem5)
        superToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Elimina Todos los Filtros de Todas las Columnas"
        superToolTip6.Items.Add(ToolTipTitleItem6)
        superToolTip6.Items.Add(ToolTipSeparatorItem6)
        superToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, superToolTip1, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, superToolTip2, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, superToolTip3, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, superToolTip4, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, superToolTip5, DevExpress.Utils.ToolTipAnchor.[Default]), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, superToolTip6, DevExpress.Utils.ToolTipAnchor.[Default])})
        Me.scBuscar.Properties.Client = Me.grdPagos
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AutoShowClear
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(185, 24)
        Me.scBuscar.TabIndex = 2488
        '
        'frmGruposPagosOperHR_Visor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(966, 767)
        Me.Controls.Add(Me.scBuscar)
        Me.Controls.Add(Me.grdPagos)
        Me.Controls.Add(Me.nbExpandir)
        Me.Controls.Add(Me.txtIdEvento)
        Me.Controls.Add(Me.txtEvento)
        Me.Controls.Add(Me.TileNavPane1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGruposPagosOperHR_Visor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GRUPOS PAGOS OPERARIOS"
        CType(Me.grdPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPagosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents grdPagos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdPagosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPagosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbPagado As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbPendiente As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents txtEvento As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtIdEvento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nbExpandir As DevExpress.XtraEditors.SimpleButton
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
End Class
