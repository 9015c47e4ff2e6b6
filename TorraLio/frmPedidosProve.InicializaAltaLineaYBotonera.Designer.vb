Imports DevExpress.XtraEditors
Partial Class frmPedidosProve
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar mediante el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPedidosProve))
        Me.txtPorDto.Tag = ""
        Me.txtImporte.EditValue = 0
        Me.txtImporte.Enabled = False
        Me.txtImporte.Location = New System.Drawing.Point(1163, 0)
        Me.txtImporte.Name = "txtImporte"
        Me.txtImporte.Properties.AccessibleName = "Importe"
        Me.txtImporte.Properties.AdvancedModeOptions.Label = "Importe:"
        Me.txtImporte.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.txtImporte.Properties.Appearance.Options.UseFont = True
        Me.txtImporte.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporte.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporte.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.txtImporte.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.txtImporte.Properties.AutoHeight = False
        Me.txtImporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporte.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtImporte.Properties.NullText = "0"
        Me.txtImporte.Properties.ReadOnly = True
        Me.txtImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.txtImporte.Size = New System.Drawing.Size(68, 36)
        Me.txtImporte.TabIndex = 1731
        Me.txtImporte.Tag = ""
        '
        'chkLote
        '
        Me.chkLote.Enabled = False
        Me.chkLote.EnterMoveNextControl = True
        Me.chkLote.Location = New System.Drawing.Point(419, 0)
        Me.chkLote.Name = "chkLote"
        Me.chkLote.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.chkLote.Properties.Appearance.Options.UseFont = True
        Me.chkLote.Properties.AutoHeight = False
        Me.chkLote.Properties.AutoWidth = True
        Me.chkLote.Properties.Caption = "Lote"
        Me.chkLote.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkLote.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkLote.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkLote.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(20, 20)
        Me.chkLote.Size = New System.Drawing.Size(51, 36)
        Me.chkLote.TabIndex = 1732
        Me.chkLote.Tag = ""
        Me.chkLote.Visible = False
        '
        'txtReferencia
        '
        Me.txtReferencia.EditValue = ""
        Me.txtReferencia.Location = New System.Drawing.Point(467, 0)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Properties.AdvancedModeOptions.Label = "Referencia:"
        Me.txtReferencia.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.txtReferencia.Properties.Appearance.Options.UseFont = True
        Me.txtReferencia.Properties.AutoHeight = False
        Me.txtReferencia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtReferencia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.txtReferencia.Size = New System.Drawing.Size(108, 36)
        Me.txtReferencia.TabIndex = 1720
        Me.txtReferencia.Tag = ""
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.Location = New System.Drawing.Point(576, 0)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtDescripcion.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.txtDescripcion.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcion.Properties.AutoHeight = False
        Me.txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.txtDescripcion.Size = New System.Drawing.Size(393, 36)
        Me.txtDescripcion.TabIndex = 1721
        Me.txtDescripcion.Tag = ""
        '
        'txtCantidad
        '
        Me.txtCantidad.EditValue = "0"
        Me.txtCantidad.Location = New System.Drawing.Point(970, 0)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Properties.AccessibleName = "Cantidad"
        Me.txtCantidad.Properties.AdvancedModeOptions.Label = "Cantidad:"
        Me.txtCantidad.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.txtCantidad.Properties.Appearance.Options.UseFont = True
        Me.txtCantidad.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCantidad.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtCantidad.Properties.AutoHeight = False
        Me.txtCantidad.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCantidad.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCantidad.Properties.NullText = "0"
        Me.txtCantidad.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.txtCantidad.Size = New System.Drawing.Size(64, 36)
        Me.txtCantidad.TabIndex = 1722
        Me.txtCantidad.Tag = ""
        '
        'txtPrecio
        '
        Me.txtPrecio.EditValue = 0
        Me.txtPrecio.Location = New System.Drawing.Point(1035, 0)
        Me.txtPrecio.Name = "txtPrecio"
        Me.txtPrecio.Properties.AccessibleName = "Precio"
        Me.txtPrecio.Properties.AdvancedModeOptions.Label = "Precio:"
        Me.txtPrecio.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.txtPrecio.Properties.Appearance.Options.UseFont = True
        Me.txtPrecio.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPrecio.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPrecio.Properties.AutoHeight = False
        Me.txtPrecio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPrecio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrecio.Properties.NullText = "0"
        Me.txtPrecio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.txtPrecio.Size = New System.Drawing.Size(68, 36)
        Me.txtPrecio.TabIndex = 1723
        Me.txtPrecio.Tag = ""
        '
        'LabelControl11
        '
        Me.LabelControl11.AccessibleName = "COLORSKIN"
        Me.LabelControl11.Appearance.Font = New Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseForeColor = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(152, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(314, 36)
        Me.LabelControl11.TabIndex = 2488
        '
        'cmdCancelAlta
        '
        Me.cmdCancelAlta.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.cmdCancelAlta.Appearance.Options.UseFont = True
        Me.cmdCancelAlta.Appearance.Options.UseTextOptions = True
        Me.cmdCancelAlta.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdCancelAlta.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdCancelAlta.ImageOptions.SvgImage = CType(resources.GetObject("cmdCancelAlta.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdCancelAlta.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdCancelAlta.Location = New System.Drawing.Point(1265, 0)
        Me.cmdCancelAlta.Name = "cmdCancelAlta"
        Me.cmdCancelAlta.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdCancelAlta.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        Me.cmdCancelAlta.Size = New System.Drawing.Size(27, 36)
        Me.cmdCancelAlta.TabIndex = 1726
        Me.cmdCancelAlta.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.btnOK.Appearance.Options.UseFont = True
        Me.btnOK.Appearance.Options.UseTextOptions = True
        Me.btnOK.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnOK.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnOK.ImageOptions.SvgImage = CType(resources.GetObject("btnOK.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOK.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOK.Location = New System.Drawing.Point(1237, 0)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnOK.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.False
        Me.btnOK.Size = New System.Drawing.Size(27, 36)
        Me.btnOK.TabIndex = 1725
        Me.btnOK.Visible = False
        '
        'LabelControl12
        '
        Me.LabelControl12.AccessibleName = "COLORSKIN"
        Me.LabelControl12.Appearance.Font = New Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseForeColor = True
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl12.Location = New System.Drawing.Point(1232, 0)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(61, 37)
        Me.LabelControl12.TabIndex = 2489
        '
        'tnpAñadir
        '
        Me.tnpAñadir.AccessibleName = "TRANSPARENTE"
        Me.tnpAñadir.Appearance.Options.UseFont = True
        Me.tnpAñadir.Buttons.Add(Me.cmdF7Ref)
        Me.tnpAñadir.Buttons.Add(Me.cmdAnotacion)
        Me.tnpAñadir.DefaultCategory.Name = "TileNavCategory4"
        Me.tnpAñadir.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpAñadir.Location = New System.Drawing.Point(0, 122)
        Me.tnpAñadir.Name = "tnpAñadir"
        Me.tnpAñadir.Size = New System.Drawing.Size(225, 36)
        Me.tnpAñadir.TabIndex = 1715
        Me.tnpAñadir.Text = "1"
        '
        'cmdF7Ref
        '
        Me.cmdF7Ref.Appearance.Font = New Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.Appearance.Options.UseFont = True
        Me.cmdF7Ref.AppearanceDisabled.Font = New Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.AppearanceDisabled.Options.UseFont = True
        Me.cmdF7Ref.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.AppearanceHovered.Options.UseFont = True
        Me.cmdF7Ref.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdF7Ref.AppearanceSelected.Options.UseFont = True
        Me.cmdF7Ref.Caption = "Artículos"
        Me.cmdF7Ref.ImageOptions.SvgImage = CType(resources.GetObject("cmdF7Ref.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdF7Ref.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdF7Ref.Name = "cmdF7Ref"
        '
        'cmdAnotacion
        '
        Me.cmdAnotacion.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdAnotacion.Appearance.Font = New Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnotacion.Appearance.Options.UseFont = True
        Me.cmdAnotacion.AppearanceDisabled.Font = New Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAnotacion.AppearanceDisabled.Options.UseFont = True
        Me.cmdAnotacion.AppearanceHovered.Font = New Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceHovered.Options.UseFont = True
        Me.cmdAnotacion.AppearanceSelected.Font = New Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdAnotacion.AppearanceSelected.Options.UseFont = True
        Me.cmdAnotacion.Caption = "Anotación"
        Me.cmdAnotacion.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnotacion.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnotacion.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAnotacion.Name = "cmdAnotacion"
        '
        'GrupoDiasAlq
        '
        Me.GrupoDiasAlq.AccessibleName = ""
        Me.GrupoDiasAlq.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GrupoDiasAlq.Controls.Add(Me.chkAplicarCoef)
        Me.GrupoDiasAlq.Controls.Add(Me.dtInicio)
        Me.GrupoDiasAlq.Controls.Add(Me.txtDiasAlq)
        Me.GrupoDiasAlq.Controls.Add(Me.dtFin)
        Me.GrupoDiasAlq.Controls.Add(Me.slueCoeficientes)
        Me.GrupoDiasAlq.Location = New System.Drawing.Point(1060, 47)
        Me.GrupoDiasAlq.Name = "GrupoDiasAlq"
        Me.GrupoDiasAlq.Size = New System.Drawing.Size(171, 102)
        Me.GrupoDiasAlq.TabIndex = 1731
        Me.GrupoDiasAlq.Visible = False
        '
        'chkAplicarCoef
        '
        Me.chkAplicarCoef.EditValue = True
        Me.chkAplicarCoef.Location = New System.Drawing.Point(1, 75)
        Me.chkAplicarCoef.Name = "chkAplicarCoef"
        Me.chkAplicarCoef.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.chkAplicarCoef.Properties.Appearance.Options.UseFont = True
        Me.chkAplicarCoef.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkAplicarCoef.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAplicarCoef.Properties.AutoHeight = False
        Me.chkAplicarCoef.Properties.Caption = "Aplicar Coeficiente"
        Me.chkAplicarCoef.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAplicarCoef.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkAplicarCoef.Size = New System.Drawing.Size(169, 26)
        Me.chkAplicarCoef.TabIndex = 1608
        Me.chkAplicarCoef.Tag = ""
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = ""
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(1, 1)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Properties.AdvancedModeOptions.Label = "F. Inicio:"
        Me.dtInicio.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.dtInicio.Properties.Appearance.Options.UseFont = True
        Me.dtInicio.Properties.AutoHeight = False
        Me.dtInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = ""
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.dtInicio.Properties.UseReadOnlyAppearance = False
        Me.dtInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtInicio.TabIndex = 1726
        Me.dtInicio.Tag = ""
        '
        'txtDiasAlq
        '
        Me.txtDiasAlq.EditValue = ""
        Me.txtDiasAlq.EnterMoveNextControl = True
        Me.txtDiasAlq.Location = New System.Drawing.Point(1, 38)
        Me.txtDiasAlq.Name = "txtDiasAlq"
        Me.txtDiasAlq.Properties.AccessibleName = "Entero"
        Me.txtDiasAlq.Properties.AdvancedModeOptions.Label = "Días:"
        Me.txtDiasAlq.Properties.AutoHeight = False
        Me.txtDiasAlq.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDiasAlq.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtDiasAlq.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtDiasAlq.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtDiasAlq.Properties.MaskSettings.Set("mask", "d")
        Me.txtDiasAlq.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.txtDiasAlq.Size = New System.Drawing.Size(84, 36)
        Me.txtDiasAlq.TabIndex = 1725
        Me.txtDiasAlq.Tag = ""
        '
        'dtFin
        '
        Me.dtFin.EditValue = ""
        Me.dtFin.EnterMoveNextControl = True
        Me.dtFin.Location = New System.Drawing.Point(86, 1)
        Me.dtFin.Name = "dtFin"
        Me.dtFin.Properties.AdvancedModeOptions.Label = "F. Fin:"
        Me.dtFin.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.dtFin.Properties.Appearance.Options.UseFont = True
        Me.dtFin.Properties.AutoHeight = False
        Me.dtFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFin.Properties.EditFormat.FormatString = ""
        Me.dtFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.dtFin.Properties.UseReadOnlyAppearance = False
        Me.dtFin.Size = New System.Drawing.Size(84, 36)
        Me.dtFin.TabIndex = 1729
        Me.dtFin.Tag = ""
        '
        'slueCoeficientes
        '
        Me.slueCoeficientes.EditValue = ""
        Me.slueCoeficientes.Location = New System.Drawing.Point(86, 38)
        Me.slueCoeficientes.Name = "slueCoeficientes"
        Me.slueCoeficientes.Properties.AdvancedModeOptions.Label = "Coef.:"
        Me.slueCoeficientes.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.slueCoeficientes.Properties.Appearance.Options.UseFont = True
        Me.slueCoeficientes.Properties.AutoHeight = False
        Me.slueCoeficientes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueCoeficientes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCoeficientes.Properties.NullText = ""
        Me.slueCoeficientes.Properties.PopupView = Me.slueCoeficientesView
        Me.slueCoeficientes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.slueCoeficientes.Size = New System.Drawing.Size(84, 36)
        Me.slueCoeficientes.TabIndex = 1621
        Me.slueCoeficientes.Tag = ""
        '
        'slueCoeficientesView
        '
        Me.slueCoeficientesView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCoeficientesView.Name = "slueCoeficientesView"
        Me.slueCoeficientesView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCoeficientesView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCoeficientesView.OptionsView.ShowGroupPanel = False
        '
        'PanelGrupos
        '
        Me.PanelGrupos.AccessibleName = ""
        Me.PanelGrupos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelGrupos.Controls.Add(Me.txtGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.chkMantener)
        Me.PanelGrupos.Controls.Add(Me.txtSubGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.slueGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.slueSubGrupoRef)
        Me.PanelGrupos.Controls.Add(Me.cmdGruposDoc)
        Me.PanelGrupos.Location = New System.Drawing.Point(743, 47)
        Me.PanelGrupos.Name = "PanelGrupos"
        Me.PanelGrupos.Size = New System.Drawing.Size(311, 102)
        Me.PanelGrupos.TabIndex = 1730
        Me.PanelGrupos.Visible = False
        '
        'txtGrupoRef
        '
        Me.txtGrupoRef.EditValue = ""
        Me.txtGrupoRef.EnterMoveNextControl = True
        Me.txtGrupoRef.Location = New System.Drawing.Point(1, 28)
        Me.txtGrupoRef.Name = "txtGrupoRef"
        Me.txtGrupoRef.Properties.AdvancedModeOptions.Label = "Grupo:"
        Me.txtGrupoRef.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.txtGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.txtGrupoRef.Properties.AutoHeight = False
        Me.txtGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.txtGrupoRef.Size = New System.Drawing.Size(284, 36)
        Me.txtGrupoRef.TabIndex = 1641
        Me.txtGrupoRef.Tag = ""
        '
        'chkMantener
        '
        Me.chkMantener.EnterMoveNextControl = True
        Me.chkMantener.Location = New System.Drawing.Point(1, 1)
        Me.chkMantener.Name = "chkMantener"
        Me.chkMantener.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.chkMantener.Properties.Appearance.Options.UseFont = True
        Me.chkMantener.Properties.AutoHeight = False
        Me.chkMantener.Properties.AutoWidth = True
        Me.chkMantener.Properties.Caption = "Mantener Grupos"
        Me.chkMantener.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMantener.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkMantener.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkMantener.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 23)
        Me.chkMantener.Size = New System.Drawing.Size(120, 26)
        Me.chkMantener.TabIndex = 1644
        Me.chkMantener.Tag = ""
        '
        'txtSubGrupoRef
        '
        Me.txtSubGrupoRef.EditValue = ""
        Me.txtSubGrupoRef.EnterMoveNextControl = True
        Me.txtSubGrupoRef.Location = New System.Drawing.Point(1, 65)
        Me.txtSubGrupoRef.Name = "txtSubGrupoRef"
        Me.txtSubGrupoRef.Properties.AdvancedModeOptions.Label = "Subgrupo:"
        Me.txtSubGrupoRef.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.txtSubGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.txtSubGrupoRef.Properties.AutoHeight = False
        Me.txtSubGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSubGrupoRef.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        Me.txtSubGrupoRef.Size = New System.Drawing.Size(284, 36)
        Me.txtSubGrupoRef.TabIndex = 1642
        Me.txtSubGrupoRef.Tag = ""
        '
        'slueGrupoRef
        '
        Me.slueGrupoRef.EditValue = ""
        Me.slueGrupoRef.Location = New System.Drawing.Point(286, 28)
        Me.slueGrupoRef.Name = "slueGrupoRef"
        Me.slueGrupoRef.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.slueGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueGrupoRef.Properties.AutoHeight = False
        Me.slueGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoRef.Properties.NullText = ""
        Me.slueGrupoRef.Properties.PopupView = Me.slueViewGrupoRef
        Me.slueGrupoRef.Size = New System.Drawing.Size(24, 36)
        Me.slueGrupoRef.TabIndex = 1619
        Me.slueGrupoRef.Tag = ""
        '
        'slueViewGrupoRef
        '
        Me.slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoRef.Name = "slueViewGrupoRef"
        Me.slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'slueSubGrupoRef
        '
        Me.slueSubGrupoRef.EditValue = ""
        Me.slueSubGrupoRef.Location = New System.Drawing.Point(286, 65)
        Me.slueSubGrupoRef.Name = "slueSubGrupoRef"
        Me.slueSubGrupoRef.Properties.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.slueSubGrupoRef.Properties.Appearance.Options.UseFont = True
        Me.slueSubGrupoRef.Properties.AutoHeight = False
        Me.slueSubGrupoRef.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubGrupoRef.Properties.NullText = ""
        Me.slueSubGrupoRef.Properties.PopupView = Me.slueViewSubGrupoRef
        Me.slueSubGrupoRef.Size = New System.Drawing.Size(24, 36)
        Me.slueSubGrupoRef.TabIndex = 1618
        Me.slueSubGrupoRef.Tag = ""
        '
        'slueViewSubGrupoRef
        '
        Me.slueViewSubGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubGrupoRef.Name = "slueViewSubGrupoRef"
        Me.slueViewSubGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'cmdGruposDoc
        '
        Me.cmdGruposDoc.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.cmdGruposDoc.Appearance.Options.UseFont = True
        Me.cmdGruposDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdGruposDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGruposDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGruposDoc.Location = New System.Drawing.Point(119, 1)
        Me.cmdGruposDoc.Name = "cmdGruposDoc"
        Me.cmdGruposDoc.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGruposDoc.Size = New System.Drawing.Size(191, 26)
        Me.cmdGruposDoc.TabIndex = 1643
        Me.cmdGruposDoc.Text = "Resumen de Grupos Utilizados"
        Me.cmdGruposDoc.ToolTip = "Muestra los Grupos y SubGrupos de Referencias del Documento"
        '
        'lblInfoDtos
        '
        Me.lblInfoDtos.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.lblInfoDtos.Appearance.Options.UseFont = True
        Me.lblInfoDtos.Appearance.Options.UseTextOptions = True
        Me.lblInfoDtos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.lblInfoDtos.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblInfoDtos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblInfoDtos.LineLocation = DevExpress.XtraEditors.LineLocation.Right
        Me.lblInfoDtos.LineOrientation = DevExpress.XtraEditors.LabelLineOrientation.Vertical
        Me.lblInfoDtos.Location = New System.Drawing.Point(576, 43)
        Me.lblInfoDtos.Name = "lblInfoDtos"
        Me.lblInfoDtos.Size = New System.Drawing.Size(0, 15)
        Me.lblInfoDtos.TabIndex = 1735
        '
        'LabelControl10
        '
        Me.LabelControl10.AccessibleName = "COLORSKIN"
        Me.LabelControl10.Appearance.Font = New Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelControl10.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(1735, 158)
        Me.LabelControl10.TabIndex = 2521
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = "COLORSKIN"
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.CtlBarraMtoGestion1)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelControl6.Location = New System.Drawing.Point(0, 48)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(144, 224)
        Me.PanelControl6.TabIndex = 2516
        '
        'CtlBarraMtoGestion1
        '
        Me.CtlBarraMtoGestion1.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMtoGestion1.Appearance.Options.UseBackColor = True
        Me.CtlBarraMtoGestion1.BotonImprimir = False
        Me.CtlBarraMtoGestion1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBarraMtoGestion1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBarraMtoGestion1.ModoBarra = Nothing
        Me.CtlBarraMtoGestion1.Name = "CtlBarraMtoGestion1"
        Me.CtlBarraMtoGestion1.Size = New System.Drawing.Size(144, 224)
        Me.CtlBarraMtoGestion1.TabIndex = 1721
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl25)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        Me.PanelControl5.Controls.Add(Me.tnpBotonera)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1901, 48)
        Me.PanelControl5.TabIndex = 2514
        '
        'LabelControl25
        '
        Me.LabelControl25.AccessibleName = "NOCAMBIAR"
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Green
        Me.LabelControl25.Appearance.Font = New Font("Segoe UI", 9.0!)
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1901, 4)
        Me.LabelControl25.TabIndex = 2523
        '
        'tnpBotonera
        '
        Me.tnpBotonera.AccessibleName = "TRANSPARENTE"
        Me.tnpBotonera.BackColor = System.Drawing.Color.Transparent
        Me.tnpBotonera.Buttons.Add(Me.aceBuscar)
        Me.tnpBotonera.Buttons.Add(Me.NavButton3)
        Me.tnpBotonera.Buttons.Add(Me.nbModoBarra)
        Me.tnpBotonera.Buttons.Add(Me.nbAdjuntos)
        Me.tnpBotonera.Buttons.Add(Me.nbConversa)
        Me.tnpBotonera.Buttons.Add(Me.nbIncidencias)
        Me.tnpBotonera.Buttons.Add(Me.nbCrm)
        Me.tnpBotonera.Buttons.Add(Me.NavButton11)
        Me.tnpBotonera.Buttons.Add(Me.cmdFacturarDoc)
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(0, 10)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(1229, 36)
        Me.tnpBotonera.TabIndex = 1702
        Me.tnpBotonera.Text = "1"
        '
        'aceBuscar
        '
        Me.aceBuscar.Caption = "BUSCAR"
        Me.aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceBuscar.Name = "aceBuscar"
        '
        'NavButton3
        '
        Me.NavButton3.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.NavButton3.Caption = Nothing
        Me.NavButton3.Enabled = False
        Me.NavButton3.Name = "NavButton3"
        Me.NavButton3.Padding = New System.Windows.Forms.Padding(48, -1, -1, -1)
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.Gold
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.Black
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'nbAdjuntos
        '
        Me.nbAdjuntos.Caption = "Adjuntos"
        Me.nbAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAdjuntos.Name = "nbAdjuntos"
        '
        'nbConversa
        '
        Me.nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbConversa.Caption = "Conversaciones"
        Me.nbConversa.ImageOptions.SvgImage = CType(resources.GetObject("nbConversa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConversa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConversa.Name = "nbConversa"
        '
        'nbIncidencias
        '
        Me.nbIncidencias.Caption = "Incidencias"
        Me.nbIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("nbIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbIncidencias.Name = "nbIncidencias"
        '
        'nbCrm
        '
        Me.nbCrm.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbCrm.Caption = "CRM"
        Me.nbCrm.ImageOptions.SvgImage = CType(resources.GetObject("nbCrm.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCrm.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbCrm.Name = "nbCrm"
        '
        'NavButton11
        '
        Me.NavButton11.Caption = Nothing
        Me.NavButton11.Name = "NavButton11"
        Me.NavButton11.Padding = New System.Windows.Forms.Padding(100, -1, -1, -1)
        '
        'cmdFacturarDoc
        '
        Me.cmdFacturarDoc.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdFacturarDoc.Caption = "Albarán"
        Me.cmdFacturarDoc.ImageOptions.SvgImage = CType(resources.GetObject("cmdFacturarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFacturarDoc.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdFacturarDoc.Name = "cmdFacturarDoc"
        '
        'TileNavCategory6
        '
        Me.TileNavCategory6.Name = "TileNavCategory6"
        Me.TileNavCategory6.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory7
        '
        Me.TileNavCategory7.Name = "TileNavCategory7"
        Me.TileNavCategory7.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory8
        '
        Me.TileNavCategory8.Name = "TileNavCategory8"
        Me.TileNavCategory8.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 770)
        Me.LabelControl2.TabIndex = 2547
        '
        'TileNavCategory9
        '
        Me.TileNavCategory9.Name = "TileNavCategory9"
        Me.TileNavCategory9.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory10
        '
        Me.TileNavCategory10.Name = "TileNavCategory10"
        Me.TileNavCategory10.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavCategory11
        '
        Me.TileNavCategory11.Name = "TileNavCategory11"
        Me.TileNavCategory11.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1916, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 770)
    End Sub

End Class
