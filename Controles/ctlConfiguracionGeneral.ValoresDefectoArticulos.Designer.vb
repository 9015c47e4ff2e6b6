Partial Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.LabelControl85.Appearance.Options.UseFont = True
        Me.LabelControl85.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl85.Location = New System.Drawing.Point(90, 602)
        Me.LabelControl85.Name = "LabelControl85"
        Me.LabelControl85.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl85.TabIndex = 1414
        Me.LabelControl85.Text = "Albarán"
        '
        'LabelControl107
        '
        Me.LabelControl107.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl107.Appearance.Options.UseFont = True
        Me.LabelControl107.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl107.Location = New System.Drawing.Point(90, 625)
        Me.LabelControl107.Name = "LabelControl107"
        Me.LabelControl107.Size = New System.Drawing.Size(39, 15)
        Me.LabelControl107.TabIndex = 1415
        Me.LabelControl107.Text = "Factura"
        '
        'LabelControl108
        '
        Me.LabelControl108.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl108.Appearance.Options.UseFont = True
        Me.LabelControl108.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl108.Location = New System.Drawing.Point(90, 648)
        Me.LabelControl108.Name = "LabelControl108"
        Me.LabelControl108.Size = New System.Drawing.Size(25, 15)
        Me.LabelControl108.TabIndex = 1416
        Me.LabelControl108.Text = "O. R."
        '
        'LabelControl29
        '
        Me.LabelControl29.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl29.Appearance.Options.UseFont = True
        Me.LabelControl29.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl29.Location = New System.Drawing.Point(498, 380)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(65, 15)
        Me.LabelControl29.TabIndex = 1411
        Me.LabelControl29.Text = "Presupuesto"
        '
        'LabelControl90
        '
        Me.LabelControl90.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl90.Appearance.Options.UseFont = True
        Me.LabelControl90.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl90.Location = New System.Drawing.Point(1334, 140)
        Me.LabelControl90.Name = "LabelControl90"
        Me.LabelControl90.Size = New System.Drawing.Size(106, 15)
        Me.LabelControl90.TabIndex = 1394
        Me.LabelControl90.Text = "Caja Cobros / Pagos"
        '
        'LabelControl89
        '
        Me.LabelControl89.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl89.Appearance.Options.UseFont = True
        Me.LabelControl89.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl89.Location = New System.Drawing.Point(1334, 94)
        Me.LabelControl89.Name = "LabelControl89"
        Me.LabelControl89.Size = New System.Drawing.Size(155, 15)
        Me.LabelControl89.TabIndex = 1394
        Me.LabelControl89.Text = "Banco Remesa Documentos"
        '
        'slueCaja
        '
        Me.slueCaja.EditValue = ""
        Me.slueCaja.EnterMoveNextControl = True
        Me.slueCaja.Location = New System.Drawing.Point(1334, 154)
        Me.slueCaja.Name = "slueCaja"
        Me.slueCaja.Properties.AutoHeight = False
        Me.slueCaja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCaja.Properties.NullText = ""
        Me.slueCaja.Properties.PopupView = Me.slueCajaView
        Me.slueCaja.Size = New System.Drawing.Size(221, 23)
        Me.slueCaja.TabIndex = 1269
        Me.slueCaja.Tag = ""
        '
        'slueCajaView
        '
        Me.slueCajaView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCajaView.Name = "slueCajaView"
        Me.slueCajaView.OptionsFind.FindDelay = 100
        Me.slueCajaView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueCajaView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCajaView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl99
        '
        Me.LabelControl99.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl99.Appearance.Options.UseFont = True
        Me.LabelControl99.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl99.Location = New System.Drawing.Point(1334, 48)
        Me.LabelControl99.Name = "LabelControl99"
        Me.LabelControl99.Size = New System.Drawing.Size(86, 15)
        Me.LabelControl99.TabIndex = 1394
        Me.LabelControl99.Text = "Banco Remesas"
        '
        'slueBancoRemDoc
        '
        Me.slueBancoRemDoc.EditValue = ""
        Me.slueBancoRemDoc.EnterMoveNextControl = True
        Me.slueBancoRemDoc.Location = New System.Drawing.Point(1334, 113)
        Me.slueBancoRemDoc.Name = "slueBancoRemDoc"
        Me.slueBancoRemDoc.Properties.AutoHeight = False
        Me.slueBancoRemDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoRemDoc.Properties.NullText = ""
        Me.slueBancoRemDoc.Properties.PopupView = Me.slueBancoRemDocView
        Me.slueBancoRemDoc.Size = New System.Drawing.Size(221, 23)
        Me.slueBancoRemDoc.TabIndex = 1269
        Me.slueBancoRemDoc.Tag = ""
        '
        'slueBancoRemDocView
        '
        Me.slueBancoRemDocView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoRemDocView.Name = "slueBancoRemDocView"
        Me.slueBancoRemDocView.OptionsFind.FindDelay = 100
        Me.slueBancoRemDocView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoRemDocView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoRemDocView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl93
        '
        Me.LabelControl93.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl93.Appearance.Options.UseFont = True
        Me.LabelControl93.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl93.Location = New System.Drawing.Point(904, 209)
        Me.LabelControl93.Name = "LabelControl93"
        Me.LabelControl93.Size = New System.Drawing.Size(63, 15)
        Me.LabelControl93.TabIndex = 1410
        Me.LabelControl93.Text = "Tipo Cliente"
        '
        'slueBancoRem
        '
        Me.slueBancoRem.EditValue = ""
        Me.slueBancoRem.EnterMoveNextControl = True
        Me.slueBancoRem.Location = New System.Drawing.Point(1334, 67)
        Me.slueBancoRem.Name = "slueBancoRem"
        Me.slueBancoRem.Properties.AutoHeight = False
        Me.slueBancoRem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueBancoRem.Properties.NullText = ""
        Me.slueBancoRem.Properties.PopupView = Me.slueBancoRemView
        Me.slueBancoRem.Size = New System.Drawing.Size(221, 23)
        Me.slueBancoRem.TabIndex = 1269
        Me.slueBancoRem.Tag = ""
        '
        'slueBancoRemView
        '
        Me.slueBancoRemView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueBancoRemView.Name = "slueBancoRemView"
        Me.slueBancoRemView.OptionsFind.FindDelay = 100
        Me.slueBancoRemView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueBancoRemView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueBancoRemView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl74
        '
        Me.LabelControl74.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl74.Appearance.Options.UseFont = True
        Me.LabelControl74.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl74.Location = New System.Drawing.Point(495, 186)
        Me.LabelControl74.Name = "LabelControl74"
        Me.LabelControl74.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl74.TabIndex = 1398
        Me.LabelControl74.Text = "Banco Cobro"
        '
        'slueTipoCliente
        '
        Me.slueTipoCliente.EditValue = ""
        Me.slueTipoCliente.EnterMoveNextControl = True
        Me.slueTipoCliente.Location = New System.Drawing.Point(1016, 205)
        Me.slueTipoCliente.Name = "slueTipoCliente"
        Me.slueTipoCliente.Properties.AutoHeight = False
        Me.slueTipoCliente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoCliente.Properties.NullText = ""
        Me.slueTipoCliente.Properties.PopupView = Me.slueViewTipoCliente
        Me.slueTipoCliente.Size = New System.Drawing.Size(221, 23)
        Me.slueTipoCliente.TabIndex = 1409
        Me.slueTipoCliente.Tag = ""
        '
        'slueViewTipoCliente
        '
        Me.slueViewTipoCliente.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoCliente.Name = "slueViewTipoCliente"
        Me.slueViewTipoCliente.OptionsFind.FindDelay = 100
        Me.slueViewTipoCliente.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoCliente.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoCliente.OptionsView.ShowGroupPanel = False
        '
        'LabelControl91
        '
        Me.LabelControl91.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl91.Appearance.Options.UseFont = True
        Me.LabelControl91.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl91.Location = New System.Drawing.Point(90, 324)
        Me.LabelControl91.Name = "LabelControl91"
        Me.LabelControl91.Size = New System.Drawing.Size(29, 15)
        Me.LabelControl91.TabIndex = 1405
        Me.LabelControl91.Text = "Tarifa"
        '
        'LabelControl77
        '
        Me.LabelControl77.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl77.Appearance.Options.UseFont = True
        Me.LabelControl77.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl77.Location = New System.Drawing.Point(904, 278)
        Me.LabelControl77.Name = "LabelControl77"
        Me.LabelControl77.Size = New System.Drawing.Size(81, 15)
        Me.LabelControl77.TabIndex = 1408
        Me.LabelControl77.Text = "Unidad Medida"
        '
        'LabelControl75
        '
        Me.LabelControl75.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl75.Appearance.Options.UseFont = True
        Me.LabelControl75.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl75.Location = New System.Drawing.Point(495, 209)
        Me.LabelControl75.Name = "LabelControl75"
        Me.LabelControl75.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl75.TabIndex = 1402
        Me.LabelControl75.Text = "Tipo de I.V.A."
        '
        'cboUndMedida
        '
        Me.cboUndMedida.EditValue = ""
        Me.cboUndMedida.Location = New System.Drawing.Point(1016, 274)
        Me.cboUndMedida.Name = "cboUndMedida"
        Me.cboUndMedida.Properties.AutoHeight = False
        Me.cboUndMedida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboUndMedida.Size = New System.Drawing.Size(83, 23)
        Me.cboUndMedida.TabIndex = 1407
        Me.cboUndMedida.Tag = ""
        '
        'LabelControl76
        '
        Me.LabelControl76.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl76.Appearance.Options.UseFont = True
        Me.LabelControl76.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl76.Location = New System.Drawing.Point(904, 232)
        Me.LabelControl76.Name = "LabelControl76"
        Me.LabelControl76.Size = New System.Drawing.Size(47, 15)
        Me.LabelControl76.TabIndex = 1406
        Me.LabelControl76.Text = "Almacen"
        '
        'slueTipoIvaP
        '
        Me.slueTipoIvaP.EditValue = ""
        Me.slueTipoIvaP.EnterMoveNextControl = True
        Me.slueTipoIvaP.Location = New System.Drawing.Point(602, 205)
        Me.slueTipoIvaP.Name = "slueTipoIvaP"
        Me.slueTipoIvaP.Properties.AutoHeight = False
        Me.slueTipoIvaP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIvaP.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIvaP.Properties.NullText = ""
        Me.slueTipoIvaP.Properties.PopupView = Me.slueViewTipoIvaP
        Me.slueTipoIvaP.Size = New System.Drawing.Size(221, 23)
        Me.slueTipoIvaP.TabIndex = 50
        Me.slueTipoIvaP.Tag = ""
        '
        'slueViewTipoIvaP
        '
        Me.slueViewTipoIvaP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIvaP.Name = "slueViewTipoIvaP"
        Me.slueViewTipoIvaP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIvaP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIvaP.OptionsView.ShowGroupPanel = False
        '
        'slueAlmacenA
        '
        Me.slueAlmacenA.EditValue = ""
        Me.slueAlmacenA.EnterMoveNextControl = True
        Me.slueAlmacenA.Location = New System.Drawing.Point(1016, 228)
        Me.slueAlmacenA.Name = "slueAlmacenA"
        Me.slueAlmacenA.Properties.AutoHeight = False
        Me.slueAlmacenA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAlmacenA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueAlmacenA.Properties.NullText = ""
        Me.slueAlmacenA.Properties.PopupView = Me.slueViewAlmacenA
        Me.slueAlmacenA.Size = New System.Drawing.Size(221, 23)
        Me.slueAlmacenA.TabIndex = 1405
        Me.slueAlmacenA.Tag = ""
        '
        'slueViewAlmacenA
        '
        Me.slueViewAlmacenA.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewAlmacenA.Name = "slueViewAlmacenA"
        Me.slueViewAlmacenA.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewAlmacenA.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewAlmacenA.OptionsView.ShowGroupPanel = False
        '
        'txtTarifa
        '
        Me.txtTarifa.EditValue = ""
        Me.txtTarifa.Location = New System.Drawing.Point(201, 320)
        Me.txtTarifa.Name = "txtTarifa"
        Me.txtTarifa.Properties.AccessibleName = "Entero"
        Me.txtTarifa.Properties.AutoHeight = False
        Me.txtTarifa.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtTarifa.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtTarifa.Size = New System.Drawing.Size(40, 23)
        Me.txtTarifa.TabIndex = 1404
        Me.txtTarifa.Tag = "numTarifa"
        Me.txtTarifa.ToolTipTitle = "Tarifa de Ventas"
        '
        'LabelControl70
        '
        Me.LabelControl70.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl70.Appearance.Options.UseFont = True
        Me.LabelControl70.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl70.Location = New System.Drawing.Point(904, 255)
        Me.LabelControl70.Name = "LabelControl70"
        Me.LabelControl70.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl70.TabIndex = 1404
        Me.LabelControl70.Text = "Tipo de I.V.A."
        '
        'LabelControl78
        '
        Me.LabelControl78.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl78.Appearance.Options.UseFont = True
        Me.LabelControl78.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl78.Location = New System.Drawing.Point(498, 163)
        Me.LabelControl78.Name = "LabelControl78"
        Me.LabelControl78.Size = New System.Drawing.Size(33, 15)
        Me.LabelControl78.TabIndex = 1395
        Me.LabelControl78.Text = "Grupo"
        '
        'slueTipoIvaA
        '
        Me.slueTipoIvaA.EditValue = ""
        Me.slueTipoIvaA.EnterMoveNextControl = True
        Me.slueTipoIvaA.Location = New System.Drawing.Point(1016, 251)
        Me.slueTipoIvaA.Name = "slueTipoIvaA"
        Me.slueTipoIvaA.Properties.AutoHeight = False
        Me.slueTipoIvaA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoIvaA.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoIvaA.Properties.NullText = ""
        Me.slueTipoIvaA.Properties.PopupView = Me.slueViewTipoIvaA
        Me.slueTipoIvaA.Size = New System.Drawing.Size(221, 23)
        Me.slueTipoIvaA.TabIndex = 1403
        Me.slueTipoIvaA.Tag = ""
        '
        'slueViewTipoIvaA
        '
        Me.slueViewTipoIvaA.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoIvaA.Name = "slueViewTipoIvaA"
        Me.slueViewTipoIvaA.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoIvaA.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoIvaA.OptionsView.ShowGroupPanel = False
        '
        'LabelControl71
        '
        Me.LabelControl71.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl71.Appearance.Options.UseFont = True
        Me.LabelControl71.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl71.Location = New System.Drawing.Point(904, 186)
        Me.LabelControl71.Name = "LabelControl71"
        Me.LabelControl71.Size = New System.Drawing.Size(76, 15)
        Me.LabelControl71.TabIndex = 1400
        Me.LabelControl71.Text = "SubGrupo Ref."
        '
        'LabelControl79
        '
        Me.LabelControl79.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl79.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl79.Appearance.Options.UseFont = True
        Me.LabelControl79.Appearance.Options.UseForeColor = True
        Me.LabelControl79.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl79.Location = New System.Drawing.Point(498, 139)
        Me.LabelControl79.Name = "LabelControl79"
        Me.LabelControl79.Size = New System.Drawing.Size(26, 16)
        Me.LabelControl79.TabIndex = 1394
        Me.LabelControl79.Text = "Ruta"
        '
        'LabelControl72
        '
        Me.LabelControl72.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl72.Appearance.Options.UseFont = True
        Me.LabelControl72.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl72.Location = New System.Drawing.Point(904, 163)
        Me.LabelControl72.Name = "LabelControl72"
        Me.LabelControl72.Size = New System.Drawing.Size(56, 15)
        Me.LabelControl72.TabIndex = 1399
        Me.LabelControl72.Text = "Grupo Ref."
        '
        'LabelControl68
        '
        Me.LabelControl68.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl68.Appearance.Options.UseFont = True
        Me.LabelControl68.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl68.Location = New System.Drawing.Point(90, 255)
        Me.LabelControl68.Name = "LabelControl68"
        Me.LabelControl68.Size = New System.Drawing.Size(79, 15)
        Me.LabelControl68.TabIndex = 1403
        Me.LabelControl68.Text = "Tipo de Cliente"
        '
        'LabelControl63
        '
        Me.LabelControl63.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl63.Appearance.Options.UseFont = True
        Me.LabelControl63.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl63.Location = New System.Drawing.Point(904, 140)
        Me.LabelControl63.Name = "LabelControl63"
        Me.LabelControl63.Size = New System.Drawing.Size(55, 15)
        Me.LabelControl63.TabIndex = 1398
        Me.LabelControl63.Text = "Fabricante"
        '
        'LabelControl80
        '
        Me.LabelControl80.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl80.Appearance.Options.UseFont = True
        Me.LabelControl80.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl80.Location = New System.Drawing.Point(498, 117)
        Me.LabelControl80.Name = "LabelControl80"
        Me.LabelControl80.Size = New System.Drawing.Size(27, 15)
        Me.LabelControl80.TabIndex = 1393
        Me.LabelControl80.Text = "Zona"
        '
        'LabelControl64
        '
        Me.LabelControl64.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl64.Appearance.Options.UseFont = True
        Me.LabelControl64.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl64.Location = New System.Drawing.Point(904, 117)
        Me.LabelControl64.Name = "LabelControl64"
        Me.LabelControl64.Size = New System.Drawing.Size(54, 15)
        Me.LabelControl64.TabIndex = 1397
        Me.LabelControl64.Text = "Proveedor"
        '
        'LabelControl65
        '
        Me.LabelControl65.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl65.Appearance.Options.UseFont = True
        Me.LabelControl65.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl65.Location = New System.Drawing.Point(904, 94)
        Me.LabelControl65.Name = "LabelControl65"
        Me.LabelControl65.Size = New System.Drawing.Size(71, 15)
        Me.LabelControl65.TabIndex = 1396
        Me.LabelControl65.Text = "Partída Estad."
        '
        'LabelControl81
        '
        Me.LabelControl81.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl81.Appearance.Options.UseFont = True
        Me.LabelControl81.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl81.Location = New System.Drawing.Point(498, 94)
        Me.LabelControl81.Name = "LabelControl81"
        Me.LabelControl81.Size = New System.Drawing.Size(75, 15)
        Me.LabelControl81.TabIndex = 1392
        Me.LabelControl81.Text = "Representante"
        '
        'LabelControl66
        '
        Me.LabelControl66.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl66.Appearance.Options.UseFont = True
        Me.LabelControl66.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl66.Location = New System.Drawing.Point(904, 71)
        Me.LabelControl66.Name = "LabelControl66"
        Me.LabelControl66.Size = New System.Drawing.Size(58, 15)
        Me.LabelControl66.TabIndex = 1395
        Me.LabelControl66.Text = "SubFamilia"
        '
        'LabelControl56
        '
        Me.LabelControl56.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl56.Appearance.Options.UseFont = True
        Me.LabelControl56.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl56.Location = New System.Drawing.Point(90, 186)
        Me.LabelControl56.Name = "LabelControl56"
        Me.LabelControl56.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl56.TabIndex = 1398
        Me.LabelControl56.Text = "Banco Cobro"
        '
        'LabelControl67
        '
        Me.LabelControl67.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl67.Appearance.Options.UseFont = True
        Me.LabelControl67.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl67.Location = New System.Drawing.Point(904, 48)
        Me.LabelControl67.Name = "LabelControl67"
        Me.LabelControl67.Size = New System.Drawing.Size(38, 15)
        Me.LabelControl67.TabIndex = 1394
        Me.LabelControl67.Text = "Familia"
        '
        'slueSubFamilias
        '
        Me.slueSubFamilias.EditValue = ""
        Me.slueSubFamilias.EnterMoveNextControl = True
        Me.slueSubFamilias.Location = New System.Drawing.Point(1016, 67)
        Me.slueSubFamilias.Name = "slueSubFamilias"
        Me.slueSubFamilias.Properties.AutoHeight = False
        Me.slueSubFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubFamilias.Properties.NullText = ""
        Me.slueSubFamilias.Properties.PopupView = Me.slueViewSubFamilias
        Me.slueSubFamilias.Size = New System.Drawing.Size(221, 23)
        Me.slueSubFamilias.TabIndex = 1270
        Me.slueSubFamilias.Tag = ""
        '
        'slueViewSubFamilias
        '
        Me.slueViewSubFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubFamilias.Name = "slueViewSubFamilias"
        Me.slueViewSubFamilias.OptionsFind.FindDelay = 100
        Me.slueViewSubFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubFamilias.OptionsView.ShowGroupPanel = False
        '
        'LabelControl82
        '
        Me.LabelControl82.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl82.Appearance.Options.UseFont = True
        Me.LabelControl82.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl82.Location = New System.Drawing.Point(498, 71)
        Me.LabelControl82.Name = "LabelControl82"
        Me.LabelControl82.Size = New System.Drawing.Size(68, 15)
        Me.LabelControl82.TabIndex = 1391
        Me.LabelControl82.Text = "Transportista"
        '
        'slueFamilias
        '
        Me.slueFamilias.EditValue = ""
        Me.slueFamilias.EnterMoveNextControl = True
        Me.slueFamilias.Location = New System.Drawing.Point(1016, 44)
        Me.slueFamilias.Name = "slueFamilias"
        Me.slueFamilias.Properties.AutoHeight = False
        Me.slueFamilias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFamilias.Properties.NullText = ""
        Me.slueFamilias.Properties.PopupView = Me.slueViewFamilias
        Me.slueFamilias.Size = New System.Drawing.Size(221, 23)
        Me.slueFamilias.TabIndex = 1269
        Me.slueFamilias.Tag = ""
        '
        'slueViewFamilias
        '
        Me.slueViewFamilias.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFamilias.Name = "slueViewFamilias"
        Me.slueViewFamilias.OptionsFind.FindDelay = 100
        Me.slueViewFamilias.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFamilias.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFamilias.OptionsView.ShowGroupPanel = False
        '
        'LabelControl73
        '
        Me.LabelControl73.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl73.Appearance.Options.UseFont = True
        Me.LabelControl73.Location = New System.Drawing.Point(904, 12)
        Me.LabelControl73.Name = "LabelControl73"
        Me.LabelControl73.Size = New System.Drawing.Size(83, 15)
        Me.LabelControl73.TabIndex = 1402
        Me.LabelControl73.Text = "Ficha Articulos:"
        '
        'sluePartEstad
        '
        Me.sluePartEstad.EditValue = ""
        Me.sluePartEstad.EnterMoveNextControl = True
        Me.sluePartEstad.Location = New System.Drawing.Point(1016, 90)
        Me.sluePartEstad.Name = "sluePartEstad"
        Me.sluePartEstad.Properties.AutoHeight = False
        Me.sluePartEstad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.sluePartEstad.Properties.NullText = ""
        Me.sluePartEstad.Properties.PopupView = Me.slueViewPartEstad
        Me.sluePartEstad.Size = New System.Drawing.Size(221, 23)
        Me.sluePartEstad.TabIndex = 1271
        Me.sluePartEstad.Tag = ""
        '
        'slueViewPartEstad
        '
        Me.slueViewPartEstad.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewPartEstad.Name = "slueViewPartEstad"
        Me.slueViewPartEstad.OptionsFind.FindDelay = 100
        Me.slueViewPartEstad.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewPartEstad.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewPartEstad.OptionsView.ShowGroupPanel = False
        '
        'slueProveedor
        '
        Me.slueProveedor.EditValue = ""
        Me.slueProveedor.EnterMoveNextControl = True
        Me.slueProveedor.Location = New System.Drawing.Point(1016, 113)
        Me.slueProveedor.Name = "slueProveedor"
        Me.slueProveedor.Properties.AutoHeight = False
        Me.slueProveedor.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueProveedor.Properties.NullText = ""
        Me.slueProveedor.Properties.PopupView = Me.slueViewProveedor
        Me.slueProveedor.Size = New System.Drawing.Size(221, 23)
        Me.slueProveedor.TabIndex = 1272
        Me.slueProveedor.Tag = ""
        '
        'slueViewProveedor
        '
        Me.slueViewProveedor.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewProveedor.Name = "slueViewProveedor"
        Me.slueViewProveedor.OptionsFind.FindDelay = 100
        Me.slueViewProveedor.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewProveedor.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewProveedor.OptionsView.ShowGroupPanel = False
        '
        'slueTipoC
        '
        Me.slueTipoC.EditValue = ""
        Me.slueTipoC.EnterMoveNextControl = True
        Me.slueTipoC.Location = New System.Drawing.Point(201, 251)
        Me.slueTipoC.Name = "slueTipoC"
        Me.slueTipoC.Properties.AutoHeight = False
        Me.slueTipoC.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueTipoC.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueTipoC.Properties.NullText = ""
        Me.slueTipoC.Properties.PopupView = Me.slueViewTipoC
        Me.slueTipoC.Size = New System.Drawing.Size(221, 23)
        Me.slueTipoC.TabIndex = 28
        Me.slueTipoC.Tag = ""
        '
        'slueViewTipoC
        '
        Me.slueViewTipoC.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewTipoC.Name = "slueViewTipoC"
        Me.slueViewTipoC.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewTipoC.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewTipoC.OptionsView.ShowGroupPanel = False
        '
        'slueFabricante
        '
        Me.slueFabricante.EditValue = ""
        Me.slueFabricante.EnterMoveNextControl = True
        Me.slueFabricante.Location = New System.Drawing.Point(1016, 136)
        Me.slueFabricante.Name = "slueFabricante"
        Me.slueFabricante.Properties.AutoHeight = False
        Me.slueFabricante.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFabricante.Properties.NullText = ""
        Me.slueFabricante.Properties.PopupView = Me.slueViewFabricante
        Me.slueFabricante.Size = New System.Drawing.Size(221, 23)
        Me.slueFabricante.TabIndex = 1273
        Me.slueFabricante.Tag = ""
        '
        'slueViewFabricante
        '
        Me.slueViewFabricante.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFabricante.Name = "slueViewFabricante"
        Me.slueViewFabricante.OptionsFind.FindDelay = 100
        Me.slueViewFabricante.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFabricante.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFabricante.OptionsView.ShowGroupPanel = False
        '
        'LabelControl84
        '
        Me.LabelControl84.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl84.Appearance.Options.UseFont = True
        Me.LabelControl84.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl84.Location = New System.Drawing.Point(498, 48)
        Me.LabelControl84.Name = "LabelControl84"
        Me.LabelControl84.Size = New System.Drawing.Size(64, 15)
        Me.LabelControl84.TabIndex = 1389
        Me.LabelControl84.Text = "Forma Pago"
        '
        'slueGrupoRef
        '
        Me.slueGrupoRef.EditValue = ""
        Me.slueGrupoRef.EnterMoveNextControl = True
        Me.slueGrupoRef.Location = New System.Drawing.Point(1016, 159)
        Me.slueGrupoRef.Name = "slueGrupoRef"
        Me.slueGrupoRef.Properties.AutoHeight = False
        Me.slueGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoRef.Properties.NullText = ""
        Me.slueGrupoRef.Properties.PopupView = Me.slueViewGrupoRef
        Me.slueGrupoRef.Size = New System.Drawing.Size(221, 23)
        Me.slueGrupoRef.TabIndex = 1274
        Me.slueGrupoRef.Tag = ""
        '
        'slueViewGrupoRef
        '
        Me.slueViewGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewGrupoRef.Name = "slueViewGrupoRef"
        Me.slueViewGrupoRef.OptionsFind.FindDelay = 100
        Me.slueViewGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'slueFormatoPreP
        '
        Me.slueFormatoPreP.EditValue = ""
        Me.slueFormatoPreP.EnterMoveNextControl = True
        Me.slueFormatoPreP.Location = New System.Drawing.Point(596, 376)
        Me.slueFormatoPreP.Name = "slueFormatoPreP"
        Me.slueFormatoPreP.Properties.AutoHeight = False
        Me.slueFormatoPreP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueFormatoPreP.Properties.NullText = ""
        Me.slueFormatoPreP.Properties.PopupView = Me.slueViewFormatoPreP
        Me.slueFormatoPreP.Size = New System.Drawing.Size(221, 23)
        Me.slueFormatoPreP.TabIndex = 53
        Me.slueFormatoPreP.Tag = ""
        '
        'slueViewFormatoPreP
        '
        Me.slueViewFormatoPreP.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewFormatoPreP.Name = "slueViewFormatoPreP"
        Me.slueViewFormatoPreP.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewFormatoPreP.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewFormatoPreP.OptionsView.ShowGroupPanel = False
        '
        'slueSubGrupoRef
        '
        Me.slueSubGrupoRef.EditValue = ""
        Me.slueSubGrupoRef.EnterMoveNextControl = True
        Me.slueSubGrupoRef.Location = New System.Drawing.Point(1016, 182)
        Me.slueSubGrupoRef.Name = "slueSubGrupoRef"
        Me.slueSubGrupoRef.Properties.AutoHeight = False
        Me.slueSubGrupoRef.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSubGrupoRef.Properties.NullText = ""
        Me.slueSubGrupoRef.Properties.PopupView = Me.slueViewSubGrupoRef
        Me.slueSubGrupoRef.Size = New System.Drawing.Size(221, 23)
        Me.slueSubGrupoRef.TabIndex = 1275
        Me.slueSubGrupoRef.Tag = ""
        '
        'slueViewSubGrupoRef
        '
        Me.slueViewSubGrupoRef.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSubGrupoRef.Name = "slueViewSubGrupoRef"
        Me.slueViewSubGrupoRef.OptionsFind.FindDelay = 100
        Me.slueViewSubGrupoRef.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSubGrupoRef.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSubGrupoRef.OptionsView.ShowGroupPanel = False
        '
        'LabelControl69
        '
        Me.LabelControl69.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl69.Appearance.Options.UseFont = True
        Me.LabelControl69.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl69.Location = New System.Drawing.Point(90, 209)
        Me.LabelControl69.Name = "LabelControl69"
        Me.LabelControl69.Size = New System.Drawing.Size(69, 15)
        Me.LabelControl69.TabIndex = 1402
        Me.LabelControl69.Text = "Tipo de I.V.A."
        '
        'LabelControl86
        '
        Me.LabelControl86.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl86.Appearance.Options.UseFont = True
        Me.LabelControl86.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl86.Location = New System.Drawing.Point(498, 403)
        Me.LabelControl86.Name = "LabelControl86"
        Me.LabelControl86.Size = New System.Drawing.Size(37, 15)
        Me.LabelControl86.TabIndex = 450
        Me.LabelControl86.Text = "Pedido"
        '
        'LabelControl47
        '
        Me.LabelControl47.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl47.Appearance.Options.UseFont = True
        Me.LabelControl47.Location = New System.Drawing.Point(498, 12)
        Me.LabelControl47.Name = "LabelControl47"
        Me.LabelControl47.Size = New System.Drawing.Size(105, 15)
        Me.LabelControl47.TabIndex = 1400
        Me.LabelControl47.Text = "Ficha Proveedores:"
        '
        'LabelControl87
        '
        Me.LabelControl87.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl87.Appearance.Options.UseFont = True
        Me.LabelControl87.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.UseFont
        Me.LabelControl87.Location = New System.Drawing.Point(498, 426)
        Me.LabelControl87.Name = "LabelControl87"
        Me.LabelControl87.Size = New System.Drawing.Size(41, 15)
        Me.LabelControl87.TabIndex = 451
        Me.LabelControl87.Text = "Albarán"
        '
        'LabelControl57
        '
        Me.LabelControl57.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl57.Appearance.Options.UseFont = True
    End Sub

End Class
