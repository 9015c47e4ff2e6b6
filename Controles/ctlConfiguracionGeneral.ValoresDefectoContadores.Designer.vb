Partial Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlConfiguracionGeneral))
        Me.slueSerieOR.Name = "slueSerieOR"
        Me.slueSerieOR.Properties.AutoHeight = False
        Me.slueSerieOR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieOR.Properties.NullText = ""
        Me.slueSerieOR.Properties.PopupView = Me.slueViewSerieOR
        Me.slueSerieOR.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieOR.TabIndex = 64
        Me.slueSerieOR.Tag = ""
        '
        'slueViewSerieOR
        '
        Me.slueViewSerieOR.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieOR.Name = "slueViewSerieOR"
        Me.slueViewSerieOR.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieOR.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieOR.OptionsView.ShowGroupPanel = False
        '
        'slueFormaPagoC
        '
        Me.slueFormaPagoC.EditValue = ""
        Me.slueFormaPagoC.EnterMoveNextControl = True
        Me.slueFormaPagoC.Location = New System.Drawing.Point(201, 44)
        Me.slueFormaPagoC.Name = "slueFormaPagoC"
        Me.slueFormaPagoC.Properties.AutoHeight = False
        Me.slueFormaPagoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPagoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPagoC.Properties.NullText = ""
        Me.slueFormaPagoC.Properties.PopupView = Me.slueViewFormaPagoC
        Me.slueFormaPagoC.Size = New System.Drawing.Size(221, 23)
        Me.slueFormaPagoC.TabIndex = 21
        Me.slueFormaPagoC.Tag = ""
        '
        'slueViewFormaPagoC
        '
        Me.slueViewFormaPagoC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPagoC.Name = "slueViewFormaPagoC"
        Me.slueViewFormaPagoC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPagoC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPagoC.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoRec
        '
        Me.slueFormatoRec.EditValue = ""
        Me.slueFormatoRec.Location = New System.Drawing.Point(201, 491)
        Me.slueFormatoRec.Name = "slueFormatoRec"
        Me.slueFormatoRec.Properties.AutoHeight = False
        Me.slueFormatoRec.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoRec.Properties.NullText = ""
        Me.slueFormatoRec.Properties.PopupView = Me.slueViewFormatoRec
        Me.slueFormatoRec.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoRec.TabIndex = 65
        Me.slueFormatoRec.Tag = ""
        '
        'slueViewFormatoRec
        '
        Me.slueViewFormatoRec.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoRec.Name = "slueViewFormatoRec"
        Me.slueViewFormatoRec.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoRec.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoRec.OptionsView.ShowGroupPanel = False
        '
        'slueSeriePre
        '
        Me.slueSeriePre.EditValue = ""
        Me.slueSeriePre.EnterMoveNextControl = True
        Me.slueSeriePre.Location = New System.Drawing.Point(201, 552)
        Me.slueSeriePre.Name = "slueSeriePre"
        Me.slueSeriePre.Properties.AutoHeight = False
        Me.slueSeriePre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePre.Properties.NullText = ""
        Me.slueSeriePre.Properties.PopupView = Me.slueViewSeriePre
        Me.slueSeriePre.Size = New System.Drawing.Size(50, 23)
        Me.slueSeriePre.TabIndex = 54
        Me.slueSeriePre.Tag = ""
        '
        'slueViewSeriePre
        '
        Me.slueViewSeriePre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePre.Name = "slueViewSeriePre"
        Me.slueViewSeriePre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePre.OptionsView.ShowGroupPanel = False
        '
        'slueRepresentanteC
        '
        Me.slueRepresentanteC.EditValue = ""
        Me.slueRepresentanteC.EnterMoveNextControl = True
        Me.slueRepresentanteC.Location = New System.Drawing.Point(201, 90)
        Me.slueRepresentanteC.Name = "slueRepresentanteC"
        Me.slueRepresentanteC.Properties.AutoHeight = False
        Me.slueRepresentanteC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentanteC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentanteC.Properties.NullText = ""
        Me.slueRepresentanteC.Properties.PopupView = Me.slueViewRepresentanteC
        Me.slueRepresentanteC.Size = New System.Drawing.Size(221, 23)
        Me.slueRepresentanteC.TabIndex = 24
        Me.slueRepresentanteC.Tag = ""
        '
        'slueViewRepresentanteC
        '
        Me.slueViewRepresentanteC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentanteC.Name = "slueViewRepresentanteC"
        Me.slueViewRepresentanteC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentanteC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentanteC.OptionsView.ShowGroupPanel = False
        '
        'slueSerieFac
        '
        Me.slueSerieFac.EditValue = ""
        Me.slueSerieFac.EnterMoveNextControl = True
        Me.slueSerieFac.Location = New System.Drawing.Point(201, 621)
        Me.slueSerieFac.Name = "slueSerieFac"
        Me.slueSerieFac.Properties.AutoHeight = False
        Me.slueSerieFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieFac.Properties.NullText = ""
        Me.slueSerieFac.Properties.PopupView = Me.slueViewSerieFac
        Me.slueSerieFac.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieFac.TabIndex = 60
        Me.slueSerieFac.Tag = ""
        '
        'slueViewSerieFac
        '
        Me.slueViewSerieFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieFac.Name = "slueViewSerieFac"
        Me.slueViewSerieFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieFac.OptionsView.ShowGroupPanel = False
        '
        'slueTransportistaC
        '
        Me.slueTransportistaC.EditValue = ""
        Me.slueTransportistaC.EnterMoveNextControl = True
        Me.slueTransportistaC.Location = New System.Drawing.Point(201, 67)
        Me.slueTransportistaC.Name = "slueTransportistaC"
        Me.slueTransportistaC.Properties.AutoHeight = False
        Me.slueTransportistaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportistaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportistaC.Properties.NullText = ""
        Me.slueTransportistaC.Properties.PopupView = Me.slueViewTransportistaC
        Me.slueTransportistaC.Size = New System.Drawing.Size(221, 23)
        Me.slueTransportistaC.TabIndex = 23
        Me.slueTransportistaC.Tag = ""
        '
        'slueViewTransportistaC
        '
        Me.slueViewTransportistaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportistaC.Name = "slueViewTransportistaC"
        Me.slueViewTransportistaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportistaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportistaC.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoOR
        '
        Me.slueFormatoOR.EditValue = ""
        Me.slueFormatoOR.EnterMoveNextControl = True
        Me.slueFormatoOR.Location = New System.Drawing.Point(201, 468)
        Me.slueFormatoOR.Name = "slueFormatoOR"
        Me.slueFormatoOR.Properties.AutoHeight = False
        Me.slueFormatoOR.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoOR.Properties.NullText = ""
        Me.slueFormatoOR.Properties.PopupView = Me.slueViewFormatoOR
        Me.slueFormatoOR.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoOR.TabIndex = 63
        Me.slueFormatoOR.Tag = ""
        '
        'slueViewFormatoOR
        '
        Me.slueViewFormatoOR.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoOR.Name = "slueViewFormatoOR"
        Me.slueViewFormatoOR.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoOR.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoOR.OptionsView.ShowGroupPanel = False
        '
        'slueSeriePed
        '
        Me.slueSeriePed.EditValue = ""
        Me.slueSeriePed.EnterMoveNextControl = True
        Me.slueSeriePed.Location = New System.Drawing.Point(201, 575)
        Me.slueSeriePed.Name = "slueSeriePed"
        Me.slueSeriePed.Properties.AutoHeight = False
        Me.slueSeriePed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePed.Properties.NullText = ""
        Me.slueSeriePed.Properties.PopupView = Me.slueViewSeriePed
        Me.slueSeriePed.Size = New System.Drawing.Size(50, 23)
        Me.slueSeriePed.TabIndex = 56
        Me.slueSeriePed.Tag = ""
        '
        'slueViewSeriePed
        '
        Me.slueViewSeriePed.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePed.Name = "slueViewSeriePed"
        Me.slueViewSeriePed.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePed.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePed.OptionsView.ShowGroupPanel = False
        '
        'slueSerieAlb
        '
        Me.slueSerieAlb.EditValue = ""
        Me.slueSerieAlb.EnterMoveNextControl = True
        Me.slueSerieAlb.Location = New System.Drawing.Point(201, 598)
        Me.slueSerieAlb.Name = "slueSerieAlb"
        Me.slueSerieAlb.Properties.AutoHeight = False
        Me.slueSerieAlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieAlb.Properties.NullText = ""
        Me.slueSerieAlb.Properties.PopupView = Me.slueViewSerieAlb
        Me.slueSerieAlb.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieAlb.TabIndex = 58
        Me.slueSerieAlb.Tag = ""
        '
        'slueViewSerieAlb
        '
        Me.slueViewSerieAlb.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieAlb.Name = "slueViewSerieAlb"
        Me.slueViewSerieAlb.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieAlb.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieAlb.OptionsView.ShowGroupPanel = False
        '
        'slueBancoC
        '
        Me.slueBancoC.EditValue = ""
        Me.slueBancoC.EnterMoveNextControl = True
        Me.slueBancoC.Location = New System.Drawing.Point(201, 182)
        Me.slueBancoC.Name = "slueBancoC"
        Me.slueBancoC.Properties.AutoHeight = False
        Me.slueBancoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoC.Properties.NullText = ""
        Me.slueBancoC.Properties.PopupView = Me.slueBancoCView
        Me.slueBancoC.Size = New System.Drawing.Size(221, 23)
        Me.slueBancoC.TabIndex = 31
        Me.slueBancoC.Tag = ""
        '
        'slueBancoCView
        '
        Me.slueBancoCView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoCView.Name = "slueBancoCView"
        Me.slueBancoCView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoCView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoCView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl45
        '
        Me.LabelControl45.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl45.Appearance.Options.UseFont = True
        Me.LabelControl45.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl45.Location = New System.Drawing.Point(90, 472)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl45.TabIndex = 454
        Me.LabelControl45.Text = "O. R."
        '
        'LabelControl127
        '
        Me.LabelControl127.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl127.Appearance.Options.UseFont = True
        Me.LabelControl127.Appearance.Options.UseTextOptions = True
        Me.LabelControl127.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl127.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl127.Location = New System.Drawing.Point(90, 3)
        Me.LabelControl127.Name = "LabelControl127"
        Me.LabelControl127.Size = New System.Drawing.Size(630, 107)
        Me.LabelControl127.TabIndex = 1737
        Me.LabelControl127.Text = "CONTADORES"
        '
        'LabelControl30
        '
        Me.LabelControl30.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl30.Appearance.Options.UseFont = True
        Me.LabelControl30.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl30.Location = New System.Drawing.Point(90, 298)
        Me.LabelControl30.Name = "LabelControl30"
        Me.LabelControl30.Size = New System.Drawing.Size(241, 15)
        Me.LabelControl30.TabIndex = 1238
        Me.LabelControl30.Text = "Último Número Utilizado en este Documento:"
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = 0
        Me.txtNumero.Enabled = False
        Me.txtNumero.EnterMoveNextControl = True
        Me.txtNumero.Location = New System.Drawing.Point(342, 295)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AccessibleName = "Entero"
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNumero.Properties.MaskSettings.Set("mask", "d")
        Me.txtNumero.Size = New System.Drawing.Size(50, 23)
        Me.txtNumero.TabIndex = 1393
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Código"
        '
        'LabelControl31
        '
        Me.LabelControl31.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl31.Appearance.Options.UseFont = True
        Me.LabelControl31.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl31.Location = New System.Drawing.Point(136, 339)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(195, 15)
        Me.LabelControl31.TabIndex = 1394
        Me.LabelControl31.Text = "Cambiar el Contador con el Número:"
        '
        'txtContador
        '
        Me.txtContador.EditValue = 0
        Me.txtContador.EnterMoveNextControl = True
        Me.txtContador.Location = New System.Drawing.Point(339, 336)
        Me.txtContador.Name = "txtContador"
        Me.txtContador.Properties.AccessibleName = "Entero"
        Me.txtContador.Properties.AutoHeight = False
        Me.txtContador.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtContador.Properties.Mask.EditMask = "d"
        Me.txtContador.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtContador.Size = New System.Drawing.Size(50, 23)
        Me.txtContador.TabIndex = 1395
        Me.txtContador.Tag = ""
        Me.txtContador.ToolTipTitle = "Código"
        '
        'rgContadores
        '
        Me.rgContadores.Location = New System.Drawing.Point(283, 190)
        Me.rgContadores.Name = "rgContadores"
        Me.rgContadores.Properties.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.rgContadores.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rgContadores.Properties.Appearance.Options.UseBorderColor = True
        Me.rgContadores.Properties.Appearance.Options.UseFont = True
        Me.rgContadores.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Me.rgContadores.Properties.Columns = 2
        Me.rgContadores.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Ventas"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Compras")})
        Me.rgContadores.Size = New System.Drawing.Size(183, 37)
        Me.rgContadores.TabIndex = 1415
        '
        'cmdActuContador
        '
        Me.cmdActuContador.Appearance.Options.UseFont = True
        Me.cmdActuContador.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuContador.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuContador.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuContador.Location = New System.Drawing.Point(339, 364)
        Me.cmdActuContador.Name = "cmdActuContador"
        Me.cmdActuContador.Size = New System.Drawing.Size(122, 29)
        Me.cmdActuContador.TabIndex = 1397
        Me.cmdActuContador.TabStop = False
        Me.cmdActuContador.Text = "Aceptar"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Appearance.Options.UseTextOptions = True
        Me.LabelControl32.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl32.Location = New System.Drawing.Point(90, 77)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(630, 107)
        Me.LabelControl32.TabIndex = 1414
        Me.LabelControl32.Text = "NOTA:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Modificar los Contadores de la Aplicación PUEDE PROVOCAR ERRORES" & _
    " IMPORTANTES"
        '
        'LabelControl58
        '
        Me.LabelControl58.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl58.Appearance.Options.UseFont = True
        Me.LabelControl58.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl58.Location = New System.Drawing.Point(306, 260)
        Me.LabelControl58.Name = "LabelControl58"
        Me.LabelControl58.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl58.TabIndex = 1413
        Me.LabelControl58.Text = "Año:"
        '
        'LabelControl62
        '
        Me.LabelControl62.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl62.Appearance.Options.UseFont = True
        Me.LabelControl62.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl62.Location = New System.Drawing.Point(382, 260)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Size = New System.Drawing.Size(28, 15)
        Me.LabelControl62.TabIndex = 1412
        Me.LabelControl62.Text = "Serie:"
        '
        'txtAño
        '
        Me.txtAño.EditValue = ""
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(342, 257)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAño.Size = New System.Drawing.Size(34, 23)
        Me.txtAño.TabIndex = 1410
        Me.txtAño.Tag = ""
        Me.txtAño.ToolTipTitle = "Código Divisa"
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(417, 257)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Size = New System.Drawing.Size(44, 23)
        Me.slueSerie.TabIndex = 1411
        Me.slueSerie.Tag = ""
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'cboTipo
        '
        Me.cboTipo.EditValue = ""
        Me.cboTipo.EnterMoveNextControl = True
        Me.cboTipo.Location = New System.Drawing.Point(342, 231)
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Properties.AutoHeight = False
        Me.cboTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipo.Size = New System.Drawing.Size(119, 23)
        Me.cboTipo.TabIndex = 1408
        Me.cboTipo.Tag = ""
        Me.cboTipo.ToolTipTitle = "Tipo de Facturación"
        '
        'LabelControl101
        '
        Me.LabelControl101.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl101.Appearance.Options.UseFont = True
        Me.LabelControl101.Location = New System.Drawing.Point(265, 235)
        Me.LabelControl101.Name = "LabelControl101"
        Me.LabelControl101.Size = New System.Drawing.Size(66, 15)
        Me.LabelControl101.TabIndex = 1409
        Me.LabelControl101.Text = "Documento:"
        '
        'LabelControl102
        '
        Me.LabelControl102.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl102.Appearance.Options.UseFont = True
        Me.LabelControl102.Appearance.Options.UseTextOptions = True
        Me.LabelControl102.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl102.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl102.Location = New System.Drawing.Point(90, 190)
        Me.LabelControl102.Name = "LabelControl102"
        Me.LabelControl102.Size = New System.Drawing.Size(187, 35)
        Me.LabelControl102.TabIndex = 1407
        Me.LabelControl102.Text = "Seleccione un Documento para Consultar/Modificar el Contador"
        '
        'PanelControlHuecos
        '
        Me.PanelControlHuecos.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControlHuecos.Appearance.Options.UseBackColor = True
        Me.PanelControlHuecos.Controls.Add(Me.btnImprimirHuecos)
        Me.PanelControlHuecos.Controls.Add(Me.LabelControl97)
        Me.PanelControlHuecos.Controls.Add(Me.cmdComprobar)
        Me.PanelControlHuecos.Controls.Add(Me.lstSi)
        Me.PanelControlHuecos.Controls.Add(Me.LabelControl96)
        Me.PanelControlHuecos.Controls.Add(Me.lstHuecos)
        Me.PanelControlHuecos.Controls.Add(Me.LabelControl95)
        Me.PanelControlHuecos.Location = New System.Drawing.Point(528, 214)
        Me.PanelControlHuecos.Name = "PanelControlHuecos"
        Me.PanelControlHuecos.Size = New System.Drawing.Size(624, 351)
        Me.PanelControlHuecos.TabIndex = 1416
        Me.PanelControlHuecos.Visible = False
        '
        'btnImprimirHuecos
        '
        Me.btnImprimirHuecos.Appearance.Options.UseFont = True
        Me.btnImprimirHuecos.ImageOptions.SvgImage = CType(resources.GetObject("btnImprimirHuecos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnImprimirHuecos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnImprimirHuecos.Location = New System.Drawing.Point(445, 301)
        Me.btnImprimirHuecos.Name = "btnImprimirHuecos"
        Me.btnImprimirHuecos.Size = New System.Drawing.Size(87, 29)
        Me.btnImprimirHuecos.TabIndex = 1408
        Me.btnImprimirHuecos.TabStop = False
        Me.btnImprimirHuecos.Text = "Imprimir"
        Me.btnImprimirHuecos.Visible = False
        '
        'LabelControl97
        '
        Me.LabelControl97.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl97.Appearance.Options.UseFont = True
        Me.LabelControl97.Appearance.Options.UseForeColor = True
        Me.LabelControl97.Appearance.Options.UseTextOptions = True
        Me.LabelControl97.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl97.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl97.Location = New System.Drawing.Point(0, 13)
        Me.LabelControl97.Name = "LabelControl97"
        Me.LabelControl97.Size = New System.Drawing.Size(307, 21)
        Me.LabelControl97.TabIndex = 1407
        Me.LabelControl97.Text = " -------------> Control Numeros Eliminados"
        '
        'cmdComprobar
        '
        Me.cmdComprobar.Appearance.Options.UseFont = True
        Me.cmdComprobar.ImageOptions.SvgImage = CType(resources.GetObject("cmdComprobar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdComprobar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdComprobar.Location = New System.Drawing.Point(162, 58)
        Me.cmdComprobar.Name = "cmdComprobar"
        Me.cmdComprobar.Size = New System.Drawing.Size(266, 43)
        Me.cmdComprobar.TabIndex = 1404
        Me.cmdComprobar.TabStop = False
        Me.cmdComprobar.Text = "Comprobar Huecos de Numeración"
        '
        'lstSi
        '
        Me.lstSi.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstSi.Location = New System.Drawing.Point(162, 126)
        Me.lstSi.Name = "lstSi"
        Me.lstSi.Size = New System.Drawing.Size(116, 204)
        Me.lstSi.TabIndex = 1400
        '
        'LabelControl96
        '
        Me.LabelControl96.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl96.Appearance.Options.UseFont = True
        Me.LabelControl96.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl96.Location = New System.Drawing.Point(310, 108)
        Me.LabelControl96.Name = "LabelControl96"
        Me.LabelControl96.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl96.TabIndex = 1403
        Me.LabelControl96.Text = "LIBRES"
        '
        'lstHuecos
        '
        Me.lstHuecos.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstHuecos.Location = New System.Drawing.Point(312, 126)
        Me.lstHuecos.Name = "lstHuecos"
        Me.lstHuecos.Size = New System.Drawing.Size(116, 204)
        Me.lstHuecos.TabIndex = 1401
        '
        'LabelControl95
        '
        Me.LabelControl95.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl95.Appearance.Options.UseFont = True
        Me.LabelControl95.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl95.Location = New System.Drawing.Point(160, 108)
        Me.LabelControl95.Name = "LabelControl95"
        Me.LabelControl95.Size = New System.Drawing.Size(45, 15)
        Me.LabelControl95.TabIndex = 1402
        Me.LabelControl95.Text = "USADOS"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Location = New System.Drawing.Point(1472, 42)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(202, 70)
        Me.SimpleButton2.TabIndex = 1823
        Me.SimpleButton2.Text = "INACTIVO eliminar agrupaciones"
        Me.SimpleButton2.Visible = False
        '
        'LabelControl165
        '
        Me.LabelControl165.AccessibleName = "NOCAMBIAR"
        Me.LabelControl165.Appearance.BackColor = System.Drawing.Color.Lime
        Me.LabelControl165.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl165.Appearance.Options.UseBackColor = True
        Me.LabelControl165.Appearance.Options.UseFont = True
        Me.LabelControl165.Appearance.Options.UseForeColor = True
        Me.LabelControl165.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl165.Location = New System.Drawing.Point(1231, 533)
        Me.LabelControl165.Name = "LabelControl165"
        Me.LabelControl165.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl165.TabIndex = 1822
        Me.LabelControl165.Text = "                    "
        '
        'LabelControl167
        '
        Me.LabelControl167.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl167.Appearance.Options.UseFont = True
        Me.LabelControl167.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl167.Location = New System.Drawing.Point(1150, 532)
        Me.LabelControl167.Name = "LabelControl167"
        Me.LabelControl167.Size = New System.Drawing.Size(76, 15)
        Me.LabelControl167.TabIndex = 1820
        Me.LabelControl167.Text = "Hasta el 100 %"
        '
        'LabelControl162
        '
        Me.LabelControl162.AccessibleName = "NOCAMBIAR"
        Me.LabelControl162.Appearance.BackColor = System.Drawing.Color.Aqua
        Me.LabelControl162.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl162.Appearance.Options.UseBackColor = True
        Me.LabelControl162.Appearance.Options.UseFont = True
        Me.LabelControl162.Appearance.Options.UseForeColor = True
        Me.LabelControl162.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl162.Location = New System.Drawing.Point(1045, 533)
        Me.LabelControl162.Name = "LabelControl162"
        Me.LabelControl162.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl162.TabIndex = 1818
        Me.LabelControl162.Text = "                    "
        '
        'LabelControl163
        '
        Me.LabelControl163.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl163.Appearance.Options.UseFont = True
        Me.LabelControl163.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl163.Location = New System.Drawing.Point(1034, 532)
        Me.LabelControl163.Name = "LabelControl163"
        Me.LabelControl163.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl163.TabIndex = 1817
        Me.LabelControl163.Text = "%"
        '
        'LabelControl164
        '
        Me.LabelControl164.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl164.Appearance.Options.UseFont = True
        Me.LabelControl164.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl164.Location = New System.Drawing.Point(955, 532)
        Me.LabelControl164.Name = "LabelControl164"
        Me.LabelControl164.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl164.TabIndex = 1816
        Me.LabelControl164.Text = "Hasta el"
        '
        'txtporBeneCrm4
        '
        Me.txtporBeneCrm4.EditValue = "80"
        Me.txtporBeneCrm4.EnterMoveNextControl = True
        Me.txtporBeneCrm4.Location = New System.Drawing.Point(1003, 528)
        Me.txtporBeneCrm4.Name = "txtporBeneCrm4"
        Me.txtporBeneCrm4.Properties.AccessibleName = "Entero"
        Me.txtporBeneCrm4.Properties.AutoHeight = False
        Me.txtporBeneCrm4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtporBeneCrm4.Properties.Mask.EditMask = "d"
        Me.txtporBeneCrm4.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtporBeneCrm4.Size = New System.Drawing.Size(30, 23)
        Me.txtporBeneCrm4.TabIndex = 1815
        Me.txtporBeneCrm4.Tag = ""
        Me.txtporBeneCrm4.ToolTipTitle = "Código"
        '
        'LabelControl159
        '
        Me.LabelControl159.AccessibleName = "NOCAMBIAR"
        Me.LabelControl159.Appearance.BackColor = System.Drawing.Color.Yellow
        Me.LabelControl159.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl159.Appearance.Options.UseBackColor = True
        Me.LabelControl159.Appearance.Options.UseFont = True
        Me.LabelControl159.Appearance.Options.UseForeColor = True
        Me.LabelControl159.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl159.Location = New System.Drawing.Point(855, 533)
        Me.LabelControl159.Name = "LabelControl159"
        Me.LabelControl159.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl159.TabIndex = 1814
        Me.LabelControl159.Text = "                    "
        '
        'LabelControl160
        '
        Me.LabelControl160.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl160.Appearance.Options.UseFont = True
        Me.LabelControl160.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl160.Location = New System.Drawing.Point(844, 532)
        Me.LabelControl160.Name = "LabelControl160"
        Me.LabelControl160.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl160.TabIndex = 1813
        Me.LabelControl160.Text = "%"
        '
        'LabelControl161
        '
        Me.LabelControl161.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl161.Appearance.Options.UseFont = True
        Me.LabelControl161.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl161.Location = New System.Drawing.Point(765, 532)
        Me.LabelControl161.Name = "LabelControl161"
        Me.LabelControl161.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl161.TabIndex = 1812
        Me.LabelControl161.Text = "Hasta el"
        '
        'txtporBeneCrm3
        '
        Me.txtporBeneCrm3.EditValue = "60"
        Me.txtporBeneCrm3.EnterMoveNextControl = True
        Me.txtporBeneCrm3.Location = New System.Drawing.Point(813, 528)
        Me.txtporBeneCrm3.Name = "txtporBeneCrm3"
        Me.txtporBeneCrm3.Properties.AccessibleName = "Entero"
        Me.txtporBeneCrm3.Properties.AutoHeight = False
        Me.txtporBeneCrm3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtporBeneCrm3.Properties.Mask.EditMask = "d"
        Me.txtporBeneCrm3.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtporBeneCrm3.Size = New System.Drawing.Size(30, 23)
        Me.txtporBeneCrm3.TabIndex = 1811
        Me.txtporBeneCrm3.Tag = ""
        Me.txtporBeneCrm3.ToolTipTitle = "Código"
        '
        'LabelControl156
        '
        Me.LabelControl156.AccessibleName = "NOCAMBIAR"
        Me.LabelControl156.Appearance.BackColor = System.Drawing.Color.Orange
        Me.LabelControl156.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl156.Appearance.Options.UseBackColor = True
        Me.LabelControl156.Appearance.Options.UseFont = True
        Me.LabelControl156.Appearance.Options.UseForeColor = True
        Me.LabelControl156.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl156.Location = New System.Drawing.Point(665, 533)
        Me.LabelControl156.Name = "LabelControl156"
        Me.LabelControl156.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl156.TabIndex = 1810
        Me.LabelControl156.Text = "                    "
        '
        'LabelControl157
        '
        Me.LabelControl157.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl157.Appearance.Options.UseFont = True
        Me.LabelControl157.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl157.Location = New System.Drawing.Point(654, 532)
        Me.LabelControl157.Name = "LabelControl157"
        Me.LabelControl157.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl157.TabIndex = 1809
        Me.LabelControl157.Text = "%"
        '
        'LabelControl158
        '
        Me.LabelControl158.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl158.Appearance.Options.UseFont = True
        Me.LabelControl158.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl158.Location = New System.Drawing.Point(575, 532)
        Me.LabelControl158.Name = "LabelControl158"
        Me.LabelControl158.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl158.TabIndex = 1808
        Me.LabelControl158.Text = "Hasta el"
        '
        'txtporBeneCrm2
        '
        Me.txtporBeneCrm2.EditValue = "40"
        Me.txtporBeneCrm2.EnterMoveNextControl = True
        Me.txtporBeneCrm2.Location = New System.Drawing.Point(623, 528)
        Me.txtporBeneCrm2.Name = "txtporBeneCrm2"
        Me.txtporBeneCrm2.Properties.AccessibleName = "Entero"
        Me.txtporBeneCrm2.Properties.AutoHeight = False
        Me.txtporBeneCrm2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtporBeneCrm2.Properties.Mask.EditMask = "d"
        Me.txtporBeneCrm2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtporBeneCrm2.Size = New System.Drawing.Size(30, 23)
        Me.txtporBeneCrm2.TabIndex = 1807
        Me.txtporBeneCrm2.Tag = ""
        Me.txtporBeneCrm2.ToolTipTitle = "Código"
        '
        'LabelControl155
        '
        Me.LabelControl155.AccessibleName = "NOCAMBIAR"
        Me.LabelControl155.Appearance.BackColor = System.Drawing.Color.Red
        Me.LabelControl155.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl155.Appearance.Options.UseBackColor = True
        Me.LabelControl155.Appearance.Options.UseFont = True
        Me.LabelControl155.Appearance.Options.UseForeColor = True
        Me.LabelControl155.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl155.Location = New System.Drawing.Point(476, 533)
        Me.LabelControl155.Name = "LabelControl155"
        Me.LabelControl155.Size = New System.Drawing.Size(60, 13)
        Me.LabelControl155.TabIndex = 1806
        Me.LabelControl155.Text = "                    "
        '
        'LabelControl154
        '
        Me.LabelControl154.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl154.Appearance.Options.UseFont = True
        Me.LabelControl154.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
    End Sub
End Class
