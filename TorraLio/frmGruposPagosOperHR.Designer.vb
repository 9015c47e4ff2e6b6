<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGruposPagosOperHR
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
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGruposPagosOperHR))
        Me.TileNavPane1 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.nbPagado = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbPendiente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.slueGrupos = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueGruposView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtEvento = New DevExpress.XtraEditors.LabelControl()
        Me.txtOperario = New DevExpress.XtraEditors.LabelControl()
        Me.picFoto = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtImporte = New DevExpress.XtraEditors.TextEdit()
        Me.txtNotas = New DevExpress.XtraEditors.TextEdit()
        Me.grdPagos = New DevExpress.XtraGrid.GridControl()
        Me.grdPagosView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdPagosBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNumHojaRuta = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdHojaRuta = New DevExpress.XtraEditors.TextEdit()
        Me.dtDia = New DevExpress.XtraEditors.DateEdit()
        Me.txtCdOperario = New DevExpress.XtraEditors.TextEdit()
        Me.txtIdEvento = New DevExpress.XtraEditors.TextEdit()
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPagos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPagosView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumHojaRuta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdHojaRuta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCdOperario.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.TileNavPane1.Location = New System.Drawing.Point(645, 145)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(305, 26)
        Me.TileNavPane1.TabIndex = 2294
        '
        'nbPagado
        '
        Me.nbPagado.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbPagado.Appearance.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.nbPagado.Appearance.ForeColor = System.Drawing.Color.White
        Me.nbPagado.Appearance.Options.UseBackColor = True
        Me.nbPagado.Appearance.Options.UseForeColor = True
        Me.nbPagado.AppearanceHovered.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.nbPagado.AppearanceHovered.ForeColor = System.Drawing.Color.White
        Me.nbPagado.AppearanceHovered.Options.UseBackColor = True
        Me.nbPagado.AppearanceHovered.Options.UseForeColor = True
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
        Me.nbPendiente.AppearanceHovered.BackColor = System.Drawing.Color.Red
        Me.nbPendiente.AppearanceHovered.ForeColor = System.Drawing.Color.White
        Me.nbPendiente.AppearanceHovered.Options.UseBackColor = True
        Me.nbPendiente.AppearanceHovered.Options.UseForeColor = True
        Me.nbPendiente.Caption = "Importe Pendiente:"
        Me.nbPendiente.Name = "nbPendiente"
        '
        'slueGrupos
        '
        Me.slueGrupos.EditValue = " "
        Me.slueGrupos.Location = New System.Drawing.Point(15, 98)
        Me.slueGrupos.Name = "slueGrupos"
        Me.slueGrupos.Properties.AdvancedModeOptions.Label = "Grupo de Pago Operario:"
        Me.slueGrupos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupos.Properties.Appearance.Options.UseFont = True
        Me.slueGrupos.Properties.AutoHeight = False
        Me.slueGrupos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Plus, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.slueGrupos.Properties.NullText = ""
        Me.slueGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueGrupos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupos.Size = New System.Drawing.Size(264, 36)
        Me.slueGrupos.TabIndex = 1
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'txtEvento
        '
        Me.txtEvento.AccessibleName = "COLORSKIN"
        Me.txtEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvento.Appearance.Options.UseFont = True
        Me.txtEvento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtEvento.Location = New System.Drawing.Point(15, 12)
        Me.txtEvento.Name = "txtEvento"
        Me.txtEvento.Size = New System.Drawing.Size(641, 37)
        Me.txtEvento.TabIndex = 2293
        Me.txtEvento.Text = "..."
        '
        'txtOperario
        '
        Me.txtOperario.AccessibleName = "COLORSKIN"
        Me.txtOperario.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOperario.Appearance.Options.UseFont = True
        Me.txtOperario.Appearance.Options.UseTextOptions = True
        Me.txtOperario.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtOperario.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.txtOperario.Location = New System.Drawing.Point(646, 12)
        Me.txtOperario.Name = "txtOperario"
        Me.txtOperario.Size = New System.Drawing.Size(305, 37)
        Me.txtOperario.TabIndex = 2292
        Me.txtOperario.Text = "..."
        '
        'picFoto
        '
        Me.picFoto.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFoto.Location = New System.Drawing.Point(502, 47)
        Me.picFoto.Name = "picFoto"
        Me.picFoto.Properties.AllowFocused = False
        Me.picFoto.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.picFoto.Properties.Appearance.Options.UseBackColor = True
        Me.picFoto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picFoto.Properties.NullText = " "
        Me.picFoto.Properties.OptionsMask.MaskLayoutMode = DevExpress.XtraEditors.Controls.PictureEditMaskLayoutMode.ImageOverridesMask
        Me.picFoto.Properties.OptionsMask.MaskType = DevExpress.XtraEditors.Controls.PictureEditMaskType.None
        Me.picFoto.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        Me.picFoto.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picFoto.Size = New System.Drawing.Size(125, 124)
        Me.picFoto.TabIndex = 2291
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmdAceptar.Appearance.Options.UseFont = True
        Me.cmdAceptar.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopRight
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(357, 98)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptar.Size = New System.Drawing.Size(76, 36)
        Me.cmdAceptar.TabIndex = 3
        Me.cmdAceptar.Text = "Aceptar"
        '
        'txtImporte
        '
        Me.txtImporte.EditValue = ""
        Me.txtImporte.EnterMoveNextControl = True
        Me.txtImporte.Location = New System.Drawing.Point(280, 98)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Properties.AccessibleName = "Precio"
        Me.txtImporte.Properties.AdvancedModeOptions.Label = "Importe:"
        Me.txtImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporte.Properties.Appearance.Options.UseFont = True
        Me.txtImporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporte.Properties.AutoHeight = False
        Me.txtImporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporte.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporte.Properties.NullText = "0"
        Me.txtImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporte.Properties.UseMaskAsDisplayFormat = True
        Me.txtImporte.Size = New System.Drawing.Size(76, 36)
        Me.txtImporte.TabIndex = 2
        Me.txtImporte.Tag = ""
        Me.txtImporte.ToolTipTitle = "Portes"
        '
        'txtNotas
        '
        Me.txtNotas.EditValue = ""
        Me.txtNotas.EnterMoveNextControl = True
        Me.txtNotas.Location = New System.Drawing.Point(15, 135)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.txtNotas.Properties.AutoHeight = False
        Me.txtNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotas.Size = New System.Drawing.Size(418, 36)
        Me.txtNotas.TabIndex = 4
        Me.txtNotas.Tag = ""
        '
        'grdPagos
        '
        Me.grdPagos.Location = New System.Drawing.Point(15, 185)
        Me.grdPagos.MainView = Me.grdPagosView
        Me.grdPagos.Name = "grdPagos"
        Me.grdPagos.Size = New System.Drawing.Size(935, 475)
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
        'LabelControl3
        '
        Me.LabelControl3.AccessibleName = "COLORSKIN"
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Location = New System.Drawing.Point(15, 81)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(74, 15)
        Me.LabelControl3.TabIndex = 2289
        Me.LabelControl3.Text = "Añadir Gasto:"
        '
        'txtNumHojaRuta
        '
        Me.txtNumHojaRuta.EditValue = ""
        Me.txtNumHojaRuta.Location = New System.Drawing.Point(865, 60)
        Me.txtNumHojaRuta.Name = "txtNumHojaRuta"
        Me.txtNumHojaRuta.Properties.AdvancedModeOptions.Label = "Nº Hoja Ruta:"
        Me.txtNumHojaRuta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumHojaRuta.Properties.Appearance.Options.UseFont = True
        Me.txtNumHojaRuta.Properties.AutoHeight = False
        Me.txtNumHojaRuta.Properties.ReadOnly = True
        Me.txtNumHojaRuta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumHojaRuta.Size = New System.Drawing.Size(86, 36)
        Me.txtNumHojaRuta.TabIndex = 2249
        Me.txtNumHojaRuta.Tag = ""
        '
        'txtIdHojaRuta
        '
        Me.txtIdHojaRuta.EditValue = 0
        Me.txtIdHojaRuta.Enabled = False
        Me.txtIdHojaRuta.EnterMoveNextControl = True
        Me.txtIdHojaRuta.Location = New System.Drawing.Point(1245, 341)
        Me.txtIdHojaRuta.Name = "txtIdHojaRuta"
        Me.txtIdHojaRuta.Properties.AccessibleName = "Entero"
        Me.txtIdHojaRuta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdHojaRuta.Properties.Appearance.Options.UseFont = True
        Me.txtIdHojaRuta.Properties.AutoHeight = False
        Me.txtIdHojaRuta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdHojaRuta.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtIdHojaRuta.Properties.MaskSettings.Set("mask", "d")
        Me.txtIdHojaRuta.Size = New System.Drawing.Size(57, 23)
        Me.txtIdHojaRuta.TabIndex = 2290
        Me.txtIdHojaRuta.Tag = "numCodigo"
        Me.txtIdHojaRuta.ToolTipTitle = "Código"
        Me.txtIdHojaRuta.Visible = False
        '
        'dtDia
        '
        Me.dtDia.EditValue = ""
        Me.dtDia.Enabled = False
        Me.dtDia.EnterMoveNextControl = True
        Me.dtDia.Location = New System.Drawing.Point(1245, 312)
        Me.dtDia.Name = "dtDia"
        Me.dtDia.Properties.AutoHeight = False
        Me.dtDia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDia.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtDia.Properties.DisplayFormat.FormatString = ""
        Me.dtDia.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtDia.Properties.EditFormat.FormatString = ""
        Me.dtDia.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtDia.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtDia.Properties.UseReadOnlyAppearance = False
        Me.dtDia.Size = New System.Drawing.Size(90, 23)
        Me.dtDia.TabIndex = 2255
        Me.dtDia.Tag = ""
        Me.dtDia.Visible = False
        '
        'txtCdOperario
        '
        Me.txtCdOperario.EditValue = 0
        Me.txtCdOperario.Enabled = False
        Me.txtCdOperario.EnterMoveNextControl = True
        Me.txtCdOperario.Location = New System.Drawing.Point(1245, 370)
        Me.txtCdOperario.Name = "txtCdOperario"
        Me.txtCdOperario.Properties.AccessibleName = "Entero"
        Me.txtCdOperario.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCdOperario.Properties.Appearance.Options.UseFont = True
        Me.txtCdOperario.Properties.AutoHeight = False
        Me.txtCdOperario.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCdOperario.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCdOperario.Properties.MaskSettings.Set("mask", "d")
        Me.txtCdOperario.Size = New System.Drawing.Size(57, 23)
        Me.txtCdOperario.TabIndex = 2289
        Me.txtCdOperario.Tag = "numCodigo"
        Me.txtCdOperario.ToolTipTitle = "Código"
        Me.txtCdOperario.Visible = False
        '
        'txtIdEvento
        '
        Me.txtIdEvento.EditValue = 0
        Me.txtIdEvento.Enabled = False
        Me.txtIdEvento.EnterMoveNextControl = True
        Me.txtIdEvento.Location = New System.Drawing.Point(1245, 399)
        Me.txtIdEvento.Name = "txtIdEvento"
        Me.txtIdEvento.Properties.AccessibleName = "Entero"
        Me.txtIdEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIdEvento.Properties.Appearance.Options.UseFont = True
        Me.txtIdEvento.Properties.AutoHeight = False
        Me.txtIdEvento.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtIdEvento.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtIdEvento.Properties.MaskSettings.Set("mask", "d")
        Me.txtIdEvento.Size = New System.Drawing.Size(57, 23)
        Me.txtIdEvento.TabIndex = 2296
        Me.txtIdEvento.Tag = "numCodigo"
        Me.txtIdEvento.ToolTipTitle = "Código"
        Me.txtIdEvento.Visible = False
        '
        'frmGruposPagosOperHR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(964, 676)
        Me.Controls.Add(Me.LabelControl3)
        Me.Controls.Add(Me.txtNotas)
        Me.Controls.Add(Me.grdPagos)
        Me.Controls.Add(Me.slueGrupos)
        Me.Controls.Add(Me.txtIdEvento)
        Me.Controls.Add(Me.txtImporte)
        Me.Controls.Add(Me.cmdAceptar)
        Me.Controls.Add(Me.TileNavPane1)
        Me.Controls.Add(Me.txtNumHojaRuta)
        Me.Controls.Add(Me.txtEvento)
        Me.Controls.Add(Me.picFoto)
        Me.Controls.Add(Me.txtIdHojaRuta)
        Me.Controls.Add(Me.txtCdOperario)
        Me.Controls.Add(Me.dtDia)
        Me.Controls.Add(Me.txtOperario)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGruposPagosOperHR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GRUPOS PAGOS OPERARIOS"
        CType(Me.TileNavPane1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImporte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPagos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPagosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumHojaRuta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdHojaRuta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCdOperario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Public WithEvents slueGrupos As DevExpress.XtraEditors.SearchLookUpEdit
    Private WithEvents slueGruposView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Public WithEvents txtImporte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNotas As DevExpress.XtraEditors.TextEdit
    Public WithEvents grdPagos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdPagosView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdPagosBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Private WithEvents picFoto As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents txtOperario As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEvento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TileNavPane1 As DevExpress.XtraBars.Navigation.TileNavPane
    Friend WithEvents nbPagado As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbPendiente As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Public WithEvents txtIdHojaRuta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents dtDia As DevExpress.XtraEditors.DateEdit
    Public WithEvents txtCdOperario As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtNumHojaRuta As DevExpress.XtraEditors.TextEdit
    Public WithEvents txtIdEvento As DevExpress.XtraEditors.TextEdit
End Class
