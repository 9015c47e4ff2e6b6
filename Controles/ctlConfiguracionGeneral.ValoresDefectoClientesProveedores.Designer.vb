Partial Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Me.LabelControl57.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl57.Location = New System.Drawing.Point(90, 301)
        Me.LabelControl57.Name = "LabelControl57"
        Me.LabelControl57.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl57.TabIndex = 1397
        Me.LabelControl57.Text = "Almacen"
        '
        'LabelControl88
        '
        Me.LabelControl88.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl88.Appearance.Options.UseFont = True
        Me.LabelControl88.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl88.Location = New System.Drawing.Point(498, 449)
        Me.LabelControl88.Name = "LabelControl88"
        Me.LabelControl88.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl88.TabIndex = 452
        Me.LabelControl88.Text = "Factura"
        '
        'slueSerieFacP
        '
        Me.slueSerieFacP.EditValue = ""
        Me.slueSerieFacP.EnterMoveNextControl = True
        Me.slueSerieFacP.Location = New System.Drawing.Point(596, 621)
        Me.slueSerieFacP.Name = "slueSerieFacP"
        Me.slueSerieFacP.Properties.AutoHeight = False
        Me.slueSerieFacP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieFacP.Properties.NullText = ""
        Me.slueSerieFacP.Properties.PopupView = Me.slueViewSerieFacP
        Me.slueSerieFacP.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieFacP.TabIndex = 60
        Me.slueSerieFacP.Tag = ""
        '
        'slueViewSerieFacP
        '
        Me.slueViewSerieFacP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieFacP.Name = "slueViewSerieFacP"
        Me.slueViewSerieFacP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieFacP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieFacP.OptionsView.ShowGroupPanel = False
        '
        'slueTipoIvaC
        '
        Me.slueTipoIvaC.EditValue = ""
        Me.slueTipoIvaC.EnterMoveNextControl = True
        Me.slueTipoIvaC.Location = New System.Drawing.Point(201, 205)
        Me.slueTipoIvaC.Name = "slueTipoIvaC"
        Me.slueTipoIvaC.Properties.AutoHeight = False
        Me.slueTipoIvaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIvaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIvaC.Properties.NullText = ""
        Me.slueTipoIvaC.Properties.PopupView = Me.slueViewTipoIvaC
        Me.slueTipoIvaC.Size = New System.Drawing.Size(221, 23)
        Me.slueTipoIvaC.TabIndex = 50
        Me.slueTipoIvaC.Tag = ""
        '
        'slueViewTipoIvaC
        '
        Me.slueViewTipoIvaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIvaC.Name = "slueViewTipoIvaC"
        Me.slueViewTipoIvaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIvaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIvaC.OptionsView.ShowGroupPanel = False
        '
        'slueSerieAlbP
        '
        Me.slueSerieAlbP.EditValue = ""
        Me.slueSerieAlbP.EnterMoveNextControl = True
        Me.slueSerieAlbP.Location = New System.Drawing.Point(596, 598)
        Me.slueSerieAlbP.Name = "slueSerieAlbP"
        Me.slueSerieAlbP.Properties.AutoHeight = False
        Me.slueSerieAlbP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieAlbP.Properties.NullText = ""
        Me.slueSerieAlbP.Properties.PopupView = Me.slueViewSerieAlbP
        Me.slueSerieAlbP.Size = New System.Drawing.Size(50, 23)
        Me.slueSerieAlbP.TabIndex = 58
        Me.slueSerieAlbP.Tag = ""
        '
        'slueViewSerieAlbP
        '
        Me.slueViewSerieAlbP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerieAlbP.Name = "slueViewSerieAlbP"
        Me.slueViewSerieAlbP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerieAlbP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerieAlbP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl51
        '
        Me.LabelControl51.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl51.Appearance.Options.UseFont = True
        Me.LabelControl51.Location = New System.Drawing.Point(90, 12)
        Me.LabelControl51.Name = "LabelControl51"
        Me.LabelControl51.Size = New System.Drawing.Size(78, 15)
        Me.LabelControl51.TabIndex = 1398
        Me.LabelControl51.Text = "Ficha Clientes:"
        '
        'slueBancoP
        '
        Me.slueBancoP.EditValue = ""
        Me.slueBancoP.EnterMoveNextControl = True
        Me.slueBancoP.Location = New System.Drawing.Point(602, 182)
        Me.slueBancoP.Name = "slueBancoP"
        Me.slueBancoP.Properties.AutoHeight = False
        Me.slueBancoP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueBancoP.Properties.NullText = ""
        Me.slueBancoP.Properties.PopupView = Me.slueBancoPView
        Me.slueBancoP.Size = New System.Drawing.Size(221, 23)
        Me.slueBancoP.TabIndex = 31
        Me.slueBancoP.Tag = ""
        '
        'slueBancoPView
        '
        Me.slueBancoPView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoPView.Name = "slueBancoPView"
        Me.slueBancoPView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoPView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoPView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl59
        '
        Me.LabelControl59.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl59.Appearance.Options.UseFont = True
        Me.LabelControl59.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl59.Location = New System.Drawing.Point(90, 278)
        Me.LabelControl59.Name = "LabelControl59"
        Me.LabelControl59.Size = New System.Drawing.Size(67, 15)
        Me.LabelControl59.TabIndex = 1396
        Me.LabelControl59.Text = "Clasificación"
        '
        'LabelControl60
        '
        Me.LabelControl60.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl60.Appearance.Options.UseFont = True
        Me.LabelControl60.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl60.Location = New System.Drawing.Point(90, 163)
        Me.LabelControl60.Name = "LabelControl60"
        Me.LabelControl60.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl60.TabIndex = 1395
        Me.LabelControl60.Text = "Grupo"
        '
        'slueSeriePedP
        '
        Me.slueSeriePedP.EditValue = ""
        Me.slueSeriePedP.EnterMoveNextControl = True
        Me.slueSeriePedP.Location = New System.Drawing.Point(596, 575)
        Me.slueSeriePedP.Name = "slueSeriePedP"
        Me.slueSeriePedP.Properties.AutoHeight = False
        Me.slueSeriePedP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePedP.Properties.NullText = ""
        Me.slueSeriePedP.Properties.PopupView = Me.slueViewSeriePedP
        Me.slueSeriePedP.Size = New System.Drawing.Size(50, 23)
        Me.slueSeriePedP.TabIndex = 56
        Me.slueSeriePedP.Tag = ""
        '
        'slueViewSeriePedP
        '
        Me.slueViewSeriePedP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePedP.Name = "slueViewSeriePedP"
        Me.slueViewSeriePedP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePedP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePedP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl48.Location = New System.Drawing.Point(90, 48)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl48.TabIndex = 1389
        Me.LabelControl48.Text = "Forma Pago"
        '
        'slueTransportistaP
        '
        Me.slueTransportistaP.EditValue = ""
        Me.slueTransportistaP.EnterMoveNextControl = True
        Me.slueTransportistaP.Location = New System.Drawing.Point(602, 67)
        Me.slueTransportistaP.Name = "slueTransportistaP"
        Me.slueTransportistaP.Properties.AutoHeight = False
        Me.slueTransportistaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTransportistaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTransportistaP.Properties.NullText = ""
        Me.slueTransportistaP.Properties.PopupView = Me.slueViewTransportistaP
        Me.slueTransportistaP.Size = New System.Drawing.Size(221, 23)
        Me.slueTransportistaP.TabIndex = 23
        Me.slueTransportistaP.Tag = ""
        '
        'slueViewTransportistaP
        '
        Me.slueViewTransportistaP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTransportistaP.Name = "slueViewTransportistaP"
        Me.slueViewTransportistaP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTransportistaP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTransportistaP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl61
        '
        Me.LabelControl61.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl61.Appearance.Options.UseFont = True
        Me.LabelControl61.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl61.Location = New System.Drawing.Point(90, 140)
        Me.LabelControl61.Name = "LabelControl61"
        Me.LabelControl61.Size = New System.Drawing.Size(24, 15)
        Me.LabelControl61.TabIndex = 1394
        Me.LabelControl61.Text = "Ruta"
        '
        'slueRepresentanteP
        '
        Me.slueRepresentanteP.EditValue = ""
        Me.slueRepresentanteP.EnterMoveNextControl = True
        Me.slueRepresentanteP.Location = New System.Drawing.Point(602, 90)
        Me.slueRepresentanteP.Name = "slueRepresentanteP"
        Me.slueRepresentanteP.Properties.AutoHeight = False
        Me.slueRepresentanteP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRepresentanteP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRepresentanteP.Properties.NullText = ""
        Me.slueRepresentanteP.Properties.PopupView = Me.slueViewRepresentanteP
        Me.slueRepresentanteP.Size = New System.Drawing.Size(221, 23)
        Me.slueRepresentanteP.TabIndex = 24
        Me.slueRepresentanteP.Tag = ""
        '
        'slueViewRepresentanteP
        '
        Me.slueViewRepresentanteP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRepresentanteP.Name = "slueViewRepresentanteP"
        Me.slueViewRepresentanteP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRepresentanteP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRepresentanteP.OptionsView.ShowGroupPanel = False
        '
        'cboRegiIvaC
        '
        Me.cboRegiIvaC.EditValue = ""
        Me.cboRegiIvaC.Location = New System.Drawing.Point(201, 228)
        Me.cboRegiIvaC.Name = "cboRegiIvaC"
        Me.cboRegiIvaC.Properties.AutoHeight = False
        Me.cboRegiIvaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIvaC.Size = New System.Drawing.Size(83, 23)
        Me.cboRegiIvaC.TabIndex = 52
        Me.cboRegiIvaC.Tag = ""
        '
        'slueSeriePreP
        '
        Me.slueSeriePreP.EditValue = ""
        Me.slueSeriePreP.EnterMoveNextControl = True
        Me.slueSeriePreP.Location = New System.Drawing.Point(596, 552)
        Me.slueSeriePreP.Name = "slueSeriePreP"
        Me.slueSeriePreP.Properties.AutoHeight = False
        Me.slueSeriePreP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSeriePreP.Properties.NullText = ""
        Me.slueSeriePreP.Properties.PopupView = Me.slueViewSeriePreP
        Me.slueSeriePreP.Size = New System.Drawing.Size(50, 23)
        Me.slueSeriePreP.TabIndex = 54
        Me.slueSeriePreP.Tag = ""
        '
        'slueViewSeriePreP
        '
        Me.slueViewSeriePreP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSeriePreP.Name = "slueViewSeriePreP"
        Me.slueViewSeriePreP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSeriePreP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSeriePreP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl55
        '
        Me.LabelControl55.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl55.Appearance.Options.UseFont = True
        Me.LabelControl55.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl55.Location = New System.Drawing.Point(90, 117)
        Me.LabelControl55.Name = "LabelControl55"
        Me.LabelControl55.Size = New System.Drawing.Size(27, 15)
        Me.LabelControl55.TabIndex = 1393
        Me.LabelControl55.Text = "Zona"
        '
        'slueFormaPagoP
        '
        Me.slueFormaPagoP.EditValue = ""
        Me.slueFormaPagoP.EnterMoveNextControl = True
        Me.slueFormaPagoP.Location = New System.Drawing.Point(602, 44)
        Me.slueFormaPagoP.Name = "slueFormaPagoP"
        Me.slueFormaPagoP.Properties.AutoHeight = False
        Me.slueFormaPagoP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormaPagoP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueFormaPagoP.Properties.NullText = ""
        Me.slueFormaPagoP.Properties.PopupView = Me.slueViewFormaPagoP
        Me.slueFormaPagoP.Size = New System.Drawing.Size(221, 23)
        Me.slueFormaPagoP.TabIndex = 21
        Me.slueFormaPagoP.Tag = ""
        '
        'slueViewFormaPagoP
        '
        Me.slueViewFormaPagoP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormaPagoP.Name = "slueViewFormaPagoP"
        Me.slueViewFormaPagoP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormaPagoP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormaPagoP.OptionsView.ShowGroupPanel = False
        '
        'slueClasiC
        '
        Me.slueClasiC.EditValue = ""
        Me.slueClasiC.EnterMoveNextControl = True
        Me.slueClasiC.Location = New System.Drawing.Point(201, 274)
        Me.slueClasiC.Name = "slueClasiC"
        Me.slueClasiC.Properties.AutoHeight = False
        Me.slueClasiC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueClasiC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueClasiC.Properties.NullText = ""
        Me.slueClasiC.Properties.PopupView = Me.slueViewClasiC
        Me.slueClasiC.Size = New System.Drawing.Size(221, 23)
        Me.slueClasiC.TabIndex = 29
        Me.slueClasiC.Tag = ""
        '
        'slueViewClasiC
        '
        Me.slueViewClasiC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewClasiC.Name = "slueViewClasiC"
        Me.slueViewClasiC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewClasiC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewClasiC.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoFacP
        '
        Me.slueFormatoFacP.EditValue = ""
        Me.slueFormatoFacP.EnterMoveNextControl = True
        Me.slueFormatoFacP.Location = New System.Drawing.Point(596, 445)
        Me.slueFormatoFacP.Name = "slueFormatoFacP"
        Me.slueFormatoFacP.Properties.AutoHeight = False
        Me.slueFormatoFacP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoFacP.Properties.NullText = ""
        Me.slueFormatoFacP.Properties.PopupView = Me.slueViewFormatoFacP
        Me.slueFormatoFacP.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoFacP.TabIndex = 59
        Me.slueFormatoFacP.Tag = ""
        '
        'slueViewFormatoFacP
        '
        Me.slueViewFormatoFacP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFacP.Name = "slueViewFormatoFacP"
        Me.slueViewFormatoFacP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFacP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFacP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl53
        '
        Me.LabelControl53.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl53.Appearance.Options.UseFont = True
        Me.LabelControl53.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl53.Location = New System.Drawing.Point(90, 94)
        Me.LabelControl53.Name = "LabelControl53"
        Me.LabelControl53.Size = New System.Drawing.Size(75, 15)
        Me.LabelControl53.TabIndex = 1392
        Me.LabelControl53.Text = "Representante"
        '
        'slueGrupoP
        '
        Me.slueGrupoP.EditValue = ""
        Me.slueGrupoP.EnterMoveNextControl = True
        Me.slueGrupoP.Location = New System.Drawing.Point(602, 159)
        Me.slueGrupoP.Name = "slueGrupoP"
        Me.slueGrupoP.Properties.AutoHeight = False
        Me.slueGrupoP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueGrupoP.Properties.NullText = ""
        Me.slueGrupoP.Properties.PopupView = Me.slueViewGrupoP
        Me.slueGrupoP.Size = New System.Drawing.Size(221, 23)
        Me.slueGrupoP.TabIndex = 27
        Me.slueGrupoP.Tag = ""
        '
        'slueViewGrupoP
        '
        Me.slueViewGrupoP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoP.Name = "slueViewGrupoP"
        Me.slueViewGrupoP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl49
        '
        Me.LabelControl49.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl49.Appearance.Options.UseFont = True
        Me.LabelControl49.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl49.Location = New System.Drawing.Point(90, 232)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl49.TabIndex = 565
        Me.LabelControl49.Text = "Regimen"
        '
        'slueFormatoPedP
        '
        Me.slueFormatoPedP.EditValue = ""
        Me.slueFormatoPedP.EnterMoveNextControl = True
        Me.slueFormatoPedP.Location = New System.Drawing.Point(596, 399)
        Me.slueFormatoPedP.Name = "slueFormatoPedP"
        Me.slueFormatoPedP.Properties.AutoHeight = False
        Me.slueFormatoPedP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPedP.Properties.NullText = ""
        Me.slueFormatoPedP.Properties.PopupView = Me.slueViewFormatoPedP
        Me.slueFormatoPedP.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoPedP.TabIndex = 55
        Me.slueFormatoPedP.Tag = ""
        '
        'slueViewFormatoPedP
        '
        Me.slueViewFormatoPedP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPedP.Name = "slueViewFormatoPedP"
        Me.slueViewFormatoPedP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPedP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPedP.OptionsView.ShowGroupPanel = False
        '
        'LabelControl52
        '
        Me.LabelControl52.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl52.Appearance.Options.UseFont = True
        Me.LabelControl52.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl52.Location = New System.Drawing.Point(90, 71)
        Me.LabelControl52.Name = "LabelControl52"
        Me.LabelControl52.Size = New System.Drawing.Size(68, 15)
        Me.LabelControl52.TabIndex = 1391
        Me.LabelControl52.Text = "Transportista"
        '
        'slueRutaP
        '
        Me.slueRutaP.EditValue = ""
        Me.slueRutaP.EnterMoveNextControl = True
        Me.slueRutaP.Location = New System.Drawing.Point(602, 136)
        Me.slueRutaP.Name = "slueRutaP"
        Me.slueRutaP.Properties.AutoHeight = False
        Me.slueRutaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRutaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRutaP.Properties.NullText = ""
        Me.slueRutaP.Properties.PopupView = Me.slueViewRutaP
        Me.slueRutaP.Size = New System.Drawing.Size(221, 23)
        Me.slueRutaP.TabIndex = 26
        Me.slueRutaP.Tag = ""
        '
        'slueViewRutaP
        '
        Me.slueViewRutaP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRutaP.Name = "slueViewRutaP"
        Me.slueViewRutaP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRutaP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRutaP.OptionsView.ShowGroupPanel = False
        '
        'slueZonaC
        '
        Me.slueZonaC.EditValue = ""
        Me.slueZonaC.EnterMoveNextControl = True
        Me.slueZonaC.Location = New System.Drawing.Point(201, 113)
        Me.slueZonaC.Name = "slueZonaC"
        Me.slueZonaC.Properties.AutoHeight = False
        Me.slueZonaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueZonaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueZonaC.Properties.NullText = ""
        Me.slueZonaC.Properties.PopupView = Me.slueViewZonaC
        Me.slueZonaC.Size = New System.Drawing.Size(221, 23)
        Me.slueZonaC.TabIndex = 25
        Me.slueZonaC.Tag = ""
        '
        'slueViewZonaC
        '
        Me.slueViewZonaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewZonaC.Name = "slueViewZonaC"
        Me.slueViewZonaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewZonaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewZonaC.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoAlbP
        '
        Me.slueFormatoAlbP.EditValue = ""
        Me.slueFormatoAlbP.EnterMoveNextControl = True
        Me.slueFormatoAlbP.Location = New System.Drawing.Point(596, 422)
        Me.slueFormatoAlbP.Name = "slueFormatoAlbP"
        Me.slueFormatoAlbP.Properties.AutoHeight = False
        Me.slueFormatoAlbP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoAlbP.Properties.NullText = ""
        Me.slueFormatoAlbP.Properties.PopupView = Me.slueViewFormatoAlbP
        Me.slueFormatoAlbP.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoAlbP.TabIndex = 57
        Me.slueFormatoAlbP.Tag = ""
        '
        'slueViewFormatoAlbP
        '
        Me.slueViewFormatoAlbP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoAlbP.Name = "slueViewFormatoAlbP"
        Me.slueViewFormatoAlbP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoAlbP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoAlbP.OptionsView.ShowGroupPanel = False
        '
        'slueZonaP
        '
        Me.slueZonaP.EditValue = ""
        Me.slueZonaP.EnterMoveNextControl = True
        Me.slueZonaP.Location = New System.Drawing.Point(602, 113)
        Me.slueZonaP.Name = "slueZonaP"
        Me.slueZonaP.Properties.AutoHeight = False
        Me.slueZonaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueZonaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueZonaP.Properties.NullText = ""
        Me.slueZonaP.Properties.PopupView = Me.slueViewZonaP
        Me.slueZonaP.Size = New System.Drawing.Size(221, 23)
        Me.slueZonaP.TabIndex = 25
        Me.slueZonaP.Tag = ""
        '
        'slueViewZonaP
        '
        Me.slueViewZonaP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewZonaP.Name = "slueViewZonaP"
        Me.slueViewZonaP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewZonaP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewZonaP.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoAlb
        '
        Me.slueFormatoAlb.EditValue = ""
        Me.slueFormatoAlb.EnterMoveNextControl = True
        Me.slueFormatoAlb.Location = New System.Drawing.Point(201, 422)
        Me.slueFormatoAlb.Name = "slueFormatoAlb"
        Me.slueFormatoAlb.Properties.AutoHeight = False
        Me.slueFormatoAlb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoAlb.Properties.NullText = ""
        Me.slueFormatoAlb.Properties.PopupView = Me.slueViewFormatoAlb
        Me.slueFormatoAlb.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoAlb.TabIndex = 57
        Me.slueFormatoAlb.Tag = ""
        '
        'slueViewFormatoAlb
        '
        Me.slueViewFormatoAlb.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoAlb.Name = "slueViewFormatoAlb"
        Me.slueViewFormatoAlb.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoAlb.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoAlb.OptionsView.ShowGroupPanel = False
        '
        'LabelControl92
        '
        Me.LabelControl92.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl92.Appearance.Options.UseFont = True
        Me.LabelControl92.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl92.Location = New System.Drawing.Point(495, 232)
        Me.LabelControl92.Name = "LabelControl92"
        Me.LabelControl92.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl92.TabIndex = 565
        Me.LabelControl92.Text = "Regimen"
        '
        'slueRutaC
        '
        Me.slueRutaC.EditValue = ""
        Me.slueRutaC.EnterMoveNextControl = True
        Me.slueRutaC.Location = New System.Drawing.Point(201, 136)
        Me.slueRutaC.Name = "slueRutaC"
        Me.slueRutaC.Properties.AutoHeight = False
        Me.slueRutaC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueRutaC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueRutaC.Properties.NullText = ""
        Me.slueRutaC.Properties.PopupView = Me.slueViewRutaC
        Me.slueRutaC.Size = New System.Drawing.Size(221, 23)
        Me.slueRutaC.TabIndex = 26
        Me.slueRutaC.Tag = ""
        '
        'slueViewRutaC
        '
        Me.slueViewRutaC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewRutaC.Name = "slueViewRutaC"
        Me.slueViewRutaC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewRutaC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewRutaC.OptionsView.ShowGroupPanel = False
        '
        'cboRegiIvaP
        '
        Me.cboRegiIvaP.EditValue = ""
        Me.cboRegiIvaP.Location = New System.Drawing.Point(602, 228)
        Me.cboRegiIvaP.Name = "cboRegiIvaP"
        Me.cboRegiIvaP.Properties.AutoHeight = False
        Me.cboRegiIvaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboRegiIvaP.Size = New System.Drawing.Size(83, 23)
        Me.cboRegiIvaP.TabIndex = 52
        Me.cboRegiIvaP.Tag = ""
        '
        'slueFormatoPre
        '
        Me.slueFormatoPre.EditValue = ""
        Me.slueFormatoPre.EnterMoveNextControl = True
        Me.slueFormatoPre.Location = New System.Drawing.Point(201, 376)
        Me.slueFormatoPre.Name = "slueFormatoPre"
        Me.slueFormatoPre.Properties.AutoHeight = False
        Me.slueFormatoPre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPre.Properties.NullText = ""
        Me.slueFormatoPre.Properties.PopupView = Me.slueViewFormatoPre
        Me.slueFormatoPre.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoPre.TabIndex = 53
        Me.slueFormatoPre.Tag = ""
        '
        'slueViewFormatoPre
        '
        Me.slueViewFormatoPre.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPre.Name = "slueViewFormatoPre"
        Me.slueViewFormatoPre.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPre.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPre.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoPed
        '
        Me.slueFormatoPed.EditValue = ""
        Me.slueFormatoPed.EnterMoveNextControl = True
        Me.slueFormatoPed.Location = New System.Drawing.Point(201, 399)
        Me.slueFormatoPed.Name = "slueFormatoPed"
        Me.slueFormatoPed.Properties.AutoHeight = False
        Me.slueFormatoPed.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPed.Properties.NullText = ""
        Me.slueFormatoPed.Properties.PopupView = Me.slueViewFormatoPed
        Me.slueFormatoPed.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoPed.TabIndex = 55
        Me.slueFormatoPed.Tag = ""
        '
        'slueViewFormatoPed
        '
        Me.slueViewFormatoPed.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPed.Name = "slueViewFormatoPed"
        Me.slueViewFormatoPed.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPed.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPed.OptionsView.ShowGroupPanel = False
        '
        'LabelControl42
        '
        Me.LabelControl42.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl42.Appearance.Options.UseFont = True
        Me.LabelControl42.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl42.Location = New System.Drawing.Point(90, 380)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl42.TabIndex = 449
        Me.LabelControl42.Text = "Presupuesto"
        '
        'slueGrupoC
        '
        Me.slueGrupoC.EditValue = ""
        Me.slueGrupoC.EnterMoveNextControl = True
        Me.slueGrupoC.Location = New System.Drawing.Point(201, 159)
        Me.slueGrupoC.Name = "slueGrupoC"
        Me.slueGrupoC.Properties.AutoHeight = False
        Me.slueGrupoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueGrupoC.Properties.NullText = ""
        Me.slueGrupoC.Properties.PopupView = Me.slueViewGrupoC
        Me.slueGrupoC.Size = New System.Drawing.Size(221, 23)
        Me.slueGrupoC.TabIndex = 27
        Me.slueGrupoC.Tag = ""
        '
        'slueViewGrupoC
        '
        Me.slueViewGrupoC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoC.Name = "slueViewGrupoC"
        Me.slueViewGrupoC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoC.OptionsView.ShowGroupPanel = False
        '
        'LabelControl41
        '
        Me.LabelControl41.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl41.Appearance.Options.UseFont = True
        Me.LabelControl41.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl41.Location = New System.Drawing.Point(90, 403)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl41.TabIndex = 450
        Me.LabelControl41.Text = "Pedido"
        '
        'slueFormatoFac
        '
        Me.slueFormatoFac.EditValue = ""
        Me.slueFormatoFac.EnterMoveNextControl = True
        Me.slueFormatoFac.Location = New System.Drawing.Point(201, 445)
        Me.slueFormatoFac.Name = "slueFormatoFac"
        Me.slueFormatoFac.Properties.AutoHeight = False
        Me.slueFormatoFac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoFac.Properties.NullText = ""
        Me.slueFormatoFac.Properties.PopupView = Me.slueViewFormatoFac
        Me.slueFormatoFac.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoFac.TabIndex = 59
        Me.slueFormatoFac.Tag = ""
        '
        'slueViewFormatoFac
        '
        Me.slueViewFormatoFac.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoFac.Name = "slueViewFormatoFac"
        Me.slueViewFormatoFac.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoFac.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoFac.OptionsView.ShowGroupPanel = False
        '
        'LabelControl40
        '
        Me.LabelControl40.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl40.Appearance.Options.UseFont = True
        Me.LabelControl40.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl40.Location = New System.Drawing.Point(90, 426)
        Me.LabelControl40.Name = "LabelControl40"
        Me.LabelControl40.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl40.TabIndex = 451
        Me.LabelControl40.Text = "Albarán"
        '
        'slueAlmacenC
        '
        Me.slueAlmacenC.EditValue = ""
        Me.slueAlmacenC.EnterMoveNextControl = True
        Me.slueAlmacenC.Location = New System.Drawing.Point(201, 297)
        Me.slueAlmacenC.Name = "slueAlmacenC"
        Me.slueAlmacenC.Properties.AutoHeight = False
        Me.slueAlmacenC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacenC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueAlmacenC.Properties.NullText = ""
        Me.slueAlmacenC.Properties.PopupView = Me.slueViewAlmacenC
        Me.slueAlmacenC.Size = New System.Drawing.Size(221, 23)
        Me.slueAlmacenC.TabIndex = 30
        Me.slueAlmacenC.Tag = ""
        '
        'slueViewAlmacenC
        '
        Me.slueViewAlmacenC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacenC.Name = "slueViewAlmacenC"
        Me.slueViewAlmacenC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacenC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacenC.OptionsView.ShowGroupPanel = False
        '
        'LabelControl39
        '
        Me.LabelControl39.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl39.Appearance.Options.UseFont = True
        Me.LabelControl39.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl39.Location = New System.Drawing.Point(90, 449)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl39.TabIndex = 452
        Me.LabelControl39.Text = "Factura"
        '
        'LabelControl46
        '
        Me.LabelControl46.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl46.Appearance.Options.UseFont = True
        Me.LabelControl46.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl46.Location = New System.Drawing.Point(90, 495)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Size = New System.Drawing.Size(36, 15)
        Me.LabelControl46.TabIndex = 455
        Me.LabelControl46.Text = "Recibo"
        '
        'slueSerieOR
        '
        Me.slueSerieOR.EditValue = ""
        Me.slueSerieOR.EnterMoveNextControl = True
        Me.slueSerieOR.Location = New System.Drawing.Point(201, 644)
    End Sub


End Class
