Partial Class frmConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiguracionGeneral))
        LabelControl157.Appearance.Options.UseFont = True
        LabelControl157.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl157.Location = New System.Drawing.Point(612, 240)
        LabelControl157.Name = "LabelControl157"
        LabelControl157.Size = New System.Drawing.Size(10, 15)
        LabelControl157.TabIndex = 1850
        LabelControl157.Text = "%"
        LabelControl158.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl158.Appearance.Options.UseFont = True
        LabelControl158.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl158.Location = New System.Drawing.Point(527, 240)
        LabelControl158.Name = "LabelControl158"
        LabelControl158.Size = New System.Drawing.Size(42, 15)
        LabelControl158.TabIndex = 1849
        LabelControl158.Text = "Hasta el"
        LabelControl155.AccessibleName = "NOCAMBIAR"
        LabelControl155.Appearance.BackColor = System.Drawing.Color.Red
        LabelControl155.Appearance.ForeColor = System.Drawing.Color.DimGray
        LabelControl155.Appearance.Options.UseBackColor = True
        LabelControl155.Appearance.Options.UseFont = True
        LabelControl155.Appearance.Options.UseForeColor = True
        LabelControl155.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl155.Location = New System.Drawing.Point(623, 204)
        LabelControl155.Name = "LabelControl155"
        LabelControl155.Size = New System.Drawing.Size(60, 13)
        LabelControl155.TabIndex = 1847
        LabelControl155.Text = "                    "
        LabelControl154.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl154.Appearance.Options.UseFont = True
        LabelControl154.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl154.Location = New System.Drawing.Point(612, 203)
        LabelControl154.Name = "LabelControl154"
        LabelControl154.Size = New System.Drawing.Size(10, 15)
        LabelControl154.TabIndex = 1846
        LabelControl154.Text = "%"
        LabelControl153.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl153.Appearance.Options.UseFont = True
        LabelControl153.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl153.Location = New System.Drawing.Point(527, 203)
        LabelControl153.Name = "LabelControl153"
        LabelControl153.Size = New System.Drawing.Size(42, 15)
        LabelControl153.TabIndex = 1845
        LabelControl153.Text = "Hasta el"
        cmdMarcarPediCRM.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdMarcarPediCRM.Appearance.Options.UseFont = True
        cmdMarcarPediCRM.Appearance.Options.UseTextOptions = True
        cmdMarcarPediCRM.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdMarcarPediCRM.ImageOptions.SvgImage = CType(resources.GetObject("cmdMarcarPediCRM.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdMarcarPediCRM.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdMarcarPediCRM.Location = New System.Drawing.Point(41, 192)
        cmdMarcarPediCRM.Name = "cmdMarcarPediCRM"
        cmdMarcarPediCRM.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdMarcarPediCRM.Size = New System.Drawing.Size(317, 37)
        cmdMarcarPediCRM.TabIndex = 1837
        cmdMarcarPediCRM.Text = "Marcar los Eventos que Tienen al menos un Pedido"
        LabelControl152.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl152.Appearance.Options.UseFont = True
        LabelControl152.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl152.Location = New System.Drawing.Point(527, 171)
        LabelControl152.Name = "LabelControl152"
        LabelControl152.Size = New System.Drawing.Size(132, 15)
        LabelControl152.TabIndex = 1844
        LabelControl152.Text = "Porcentajes de Beneficio:"
        LabelControl142.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl142.Appearance.Options.UseFont = True
        LabelControl142.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl142.Location = New System.Drawing.Point(16, 171)
        LabelControl142.Name = "LabelControl142"
        LabelControl142.Size = New System.Drawing.Size(35, 15)
        LabelControl142.TabIndex = 1838
        LabelControl142.Text = "C.R.M."
        LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl28.Appearance.Options.UseFont = True
        LabelControl28.Appearance.Options.UseTextOptions = True
        LabelControl28.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl28.Location = New System.Drawing.Point(41, 235)
        LabelControl28.Name = "LabelControl28"
        LabelControl28.Size = New System.Drawing.Size(317, 50)
        LabelControl28.TabIndex = 1839
        LabelControl28.Text = "(NOTA: Asegurese de que la ventana del C.R.M. está cerrada y de que otros usuarios" &
    " Tampoco tienen el C.R.M. abierto, con el fin de evitar que el proceso se ralent" &
    "ice)"
        txtporBeneCrm4.EditValue = "80"
        txtporBeneCrm4.EnterMoveNextControl = True
        txtporBeneCrm4.Location = New System.Drawing.Point(576, 266)
        txtporBeneCrm4.Name = "txtporBeneCrm4"
        txtporBeneCrm4.Properties.AccessibleName = "Entero"
        txtporBeneCrm4.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtporBeneCrm4.Properties.Appearance.Options.UseFont = True
        txtporBeneCrm4.Properties.AutoHeight = False
        txtporBeneCrm4.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtporBeneCrm4.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtporBeneCrm4.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtporBeneCrm4.Properties.MaskSettings.Set("mask", "d")
        txtporBeneCrm4.Size = New System.Drawing.Size(35, 36)
        txtporBeneCrm4.TabIndex = 1856
        txtporBeneCrm4.Tag = ""
        txtporBeneCrm4.ToolTipTitle = "Código"
        txtporBeneCrm3.EditValue = "60"
        txtporBeneCrm3.EnterMoveNextControl = True
        txtporBeneCrm3.Location = New System.Drawing.Point(576, 303)
        txtporBeneCrm3.Name = "txtporBeneCrm3"
        txtporBeneCrm3.Properties.AccessibleName = "Entero"
        txtporBeneCrm3.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtporBeneCrm3.Properties.Appearance.Options.UseFont = True
        txtporBeneCrm3.Properties.AutoHeight = False
        txtporBeneCrm3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtporBeneCrm3.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtporBeneCrm3.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtporBeneCrm3.Properties.MaskSettings.Set("mask", "d")
        txtporBeneCrm3.Size = New System.Drawing.Size(35, 36)
        txtporBeneCrm3.TabIndex = 1852
        txtporBeneCrm3.Tag = ""
        txtporBeneCrm3.ToolTipTitle = "Código"
        txtporBeneCrm2.EditValue = "40"
        txtporBeneCrm2.EnterMoveNextControl = True
        txtporBeneCrm2.Location = New System.Drawing.Point(576, 229)
        txtporBeneCrm2.Name = "txtporBeneCrm2"
        txtporBeneCrm2.Properties.AccessibleName = "Entero"
        txtporBeneCrm2.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtporBeneCrm2.Properties.Appearance.Options.UseFont = True
        txtporBeneCrm2.Properties.AutoHeight = False
        txtporBeneCrm2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtporBeneCrm2.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtporBeneCrm2.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtporBeneCrm2.Properties.MaskSettings.Set("mask", "d")
        txtporBeneCrm2.Size = New System.Drawing.Size(35, 36)
        txtporBeneCrm2.TabIndex = 1848
        txtporBeneCrm2.Tag = ""
        txtporBeneCrm2.ToolTipTitle = "Código"
        txtporBeneCrm1.EditValue = "20"
        txtporBeneCrm1.EnterMoveNextControl = True
        txtporBeneCrm1.Location = New System.Drawing.Point(576, 192)
        txtporBeneCrm1.Name = "txtporBeneCrm1"
        txtporBeneCrm1.Properties.AccessibleName = "Entero"
        txtporBeneCrm1.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtporBeneCrm1.Properties.Appearance.Options.UseFont = True
        txtporBeneCrm1.Properties.AutoHeight = False
        txtporBeneCrm1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtporBeneCrm1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtporBeneCrm1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtporBeneCrm1.Properties.MaskSettings.Set("mask", "d")
        txtporBeneCrm1.Size = New System.Drawing.Size(35, 36)
        txtporBeneCrm1.TabIndex = 1843
        txtporBeneCrm1.Tag = ""
        txtporBeneCrm1.ToolTipTitle = "Código"
        btnIgualarCif.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnIgualarCif.Appearance.Options.UseFont = True
        btnIgualarCif.Appearance.Options.UseTextOptions = True
        btnIgualarCif.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        btnIgualarCif.ImageOptions.SvgImage = CType(resources.GetObject("btnIgualarCif.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnIgualarCif.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnIgualarCif.Location = New System.Drawing.Point(16, 530)
        btnIgualarCif.Name = "btnIgualarCif"
        btnIgualarCif.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        btnIgualarCif.Size = New System.Drawing.Size(663, 37)
        btnIgualarCif.TabIndex = 1840
        btnIgualarCif.Text = "Eliminar los siguientes caracteres del campo C.I.F.     punto .  coma ,  guion med" &
    "io -  guion bajo _  asterisco *  barras / \"
        TabDispo.Caption = "Disponibilidad"
        TabDispo.Controls.Add(Me.PanelOpciones)
        TabDispo.ImageOptions.SvgImage = CType(resources.GetObject("TabDispo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabDispo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        TabDispo.Name = "TabDispo"
        TabDispo.Size = New System.Drawing.Size(877, 589)
        PanelOpciones.AccessibleName = "COLORSKIN"
        PanelOpciones.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelOpciones.Controls.Add(Me.chkNoControlFechasDispo)
        PanelOpciones.Controls.Add(Me.LabelControl136)
        PanelOpciones.Controls.Add(Me.LabelControl138)
        PanelOpciones.Controls.Add(Me.LabelControl139)
        PanelOpciones.Controls.Add(Me.chkControlDispo)
        PanelOpciones.Controls.Add(Me.chkBloqPreDispo)
        PanelOpciones.Controls.Add(Me.chkBloqPedDispo)
        PanelOpciones.Controls.Add(Me.chkBloqAlbDispo)
        PanelOpciones.Controls.Add(Me.chlNoCalcuPresuDispoActual)
        PanelOpciones.Controls.Add(Me.cmdInicializarDispo)
        PanelOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        PanelOpciones.Location = New System.Drawing.Point(0, 0)
        PanelOpciones.Name = "PanelOpciones"
        PanelOpciones.Size = New System.Drawing.Size(877, 589)
        PanelOpciones.TabIndex = 1845
        chkNoControlFechasDispo.Location = New System.Drawing.Point(12, 290)
        chkNoControlFechasDispo.Name = "chkNoControlFechasDispo"
        chkNoControlFechasDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkNoControlFechasDispo.Properties.Appearance.Options.UseFont = True
        chkNoControlFechasDispo.Properties.Appearance.Options.UseTextOptions = True
        chkNoControlFechasDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkNoControlFechasDispo.Properties.AutoHeight = False
        chkNoControlFechasDispo.Properties.Caption = resources.GetString("chkNoControlFechasDispo.Properties.Caption")
        chkNoControlFechasDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkNoControlFechasDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkNoControlFechasDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkNoControlFechasDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkNoControlFechasDispo.Size = New System.Drawing.Size(800, 70)
        chkNoControlFechasDispo.TabIndex = 1908
        chkNoControlFechasDispo.Tag = "Admin"
        LabelControl136.AccessibleName = "COLORSKIN"
        LabelControl136.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl136.Appearance.Options.UseFont = True
        LabelControl136.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl136.Location = New System.Drawing.Point(12, 227)
        LabelControl136.Name = "LabelControl136"
        LabelControl136.Size = New System.Drawing.Size(237, 15)
        LabelControl136.TabIndex = 1905
        LabelControl136.Text = "Información del Cálculo de la Disponibilidad:"
        LabelControl138.AccessibleName = "COLORSKIN"
        LabelControl138.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl138.Appearance.Options.UseFont = True
        LabelControl138.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl138.Location = New System.Drawing.Point(12, 248)
        LabelControl138.Name = "LabelControl138"
        LabelControl138.Size = New System.Drawing.Size(502, 15)
        LabelControl138.TabIndex = 1906
        LabelControl138.Text = "Todas las Pedidas + Todas las Alquiladas menos la Cantidad de la Línea del Presup" &
    "uesto Actual."
        LabelControl139.AccessibleName = "COLORSKIN"
        LabelControl139.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl139.Appearance.Options.UseFont = True
        LabelControl139.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl139.Location = New System.Drawing.Point(12, 269)
        LabelControl139.Name = "LabelControl139"
        LabelControl139.Size = New System.Drawing.Size(659, 15)
        LabelControl139.TabIndex = 1907
        LabelControl139.Text = "Esta Opción Calculará la Disponibilidad para el Presupuesto Actual SIN TENER EN C" &
    "UENTA LOS PRESUPUESTOS REALIZADOS."
        chkControlDispo.Location = New System.Drawing.Point(12, 12)
        chkControlDispo.Name = "chkControlDispo"
        chkControlDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkControlDispo.Properties.Appearance.Options.UseFont = True
        chkControlDispo.Properties.Appearance.Options.UseTextOptions = True
        chkControlDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkControlDispo.Properties.AutoHeight = False
        chkControlDispo.Properties.Caption = "Activar Control de Disponibilidad de Material"
        chkControlDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkControlDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkControlDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkControlDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkControlDispo.Size = New System.Drawing.Size(852, 30)
        chkControlDispo.TabIndex = 1899
        chkControlDispo.Tag = "Admin"
        chkBloqPreDispo.Location = New System.Drawing.Point(12, 48)
        chkBloqPreDispo.Name = "chkBloqPreDispo"
        chkBloqPreDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBloqPreDispo.Properties.Appearance.Options.UseFont = True
        chkBloqPreDispo.Properties.Appearance.Options.UseTextOptions = True
        chkBloqPreDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkBloqPreDispo.Properties.AutoHeight = False
        chkBloqPreDispo.Properties.Caption = "Bloquear la Introducción ó Modificación de Líneas en los Presupuestos si no exist" &
    "e Disponibilidad del Articulo para las Fechas Solicitadas."
        chkBloqPreDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkBloqPreDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkBloqPreDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkBloqPreDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkBloqPreDispo.Size = New System.Drawing.Size(852, 30)
        chkBloqPreDispo.TabIndex = 1900
        chkBloqPreDispo.Tag = "Admin"
        chkBloqPedDispo.Location = New System.Drawing.Point(12, 84)
        chkBloqPedDispo.Name = "chkBloqPedDispo"
        chkBloqPedDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBloqPedDispo.Properties.Appearance.Options.UseFont = True
        chkBloqPedDispo.Properties.Appearance.Options.UseTextOptions = True
        chkBloqPedDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkBloqPedDispo.Properties.AutoHeight = False
        chkBloqPedDispo.Properties.Caption = "Bloquear la Introducción ó Modificación de Líneas en los Pedidos si no existe Dis" &
    "ponibilidad del Articulo para las Fechas Solicitadas."
        chkBloqPedDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkBloqPedDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkBloqPedDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkBloqPedDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkBloqPedDispo.Size = New System.Drawing.Size(852, 30)
        chkBloqPedDispo.TabIndex = 1901
        chkBloqPedDispo.Tag = "Admin"
        chkBloqAlbDispo.Location = New System.Drawing.Point(12, 120)
        chkBloqAlbDispo.Name = "chkBloqAlbDispo"
        chkBloqAlbDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkBloqAlbDispo.Properties.Appearance.Options.UseFont = True
        chkBloqAlbDispo.Properties.Appearance.Options.UseTextOptions = True
        chkBloqAlbDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkBloqAlbDispo.Properties.AutoHeight = False
        chkBloqAlbDispo.Properties.Caption = "Bloquear la Introducción ó Modificación de Líneas en los Albaranes si no existe D" &
    "isponibilidad del Articulo para las Fechas Solicitadas."
        chkBloqAlbDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkBloqAlbDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkBloqAlbDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkBloqAlbDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkBloqAlbDispo.Size = New System.Drawing.Size(852, 30)
        chkBloqAlbDispo.TabIndex = 1902
        chkBloqAlbDispo.Tag = "Admin"
        chlNoCalcuPresuDispoActual.Location = New System.Drawing.Point(12, 156)
        chlNoCalcuPresuDispoActual.Name = "chlNoCalcuPresuDispoActual"
        chlNoCalcuPresuDispoActual.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chlNoCalcuPresuDispoActual.Properties.Appearance.Options.UseFont = True
        chlNoCalcuPresuDispoActual.Properties.Appearance.Options.UseTextOptions = True
        chlNoCalcuPresuDispoActual.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chlNoCalcuPresuDispoActual.Properties.AutoHeight = False
        chlNoCalcuPresuDispoActual.Properties.Caption = "Al Realizar un Presupuesto Sólo se Tendrá en Cuenta los Pedidos y Albaranes para " &
    "calcular la Disponibilidad.  (NO SE TENDRAN EN CUENTA LOS PRESUPUESTOS, SOLO EL A" &
    "CTUAL)"
        chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chlNoCalcuPresuDispoActual.Size = New System.Drawing.Size(614, 65)
        chlNoCalcuPresuDispoActual.TabIndex = 1904
        chlNoCalcuPresuDispoActual.Tag = "Admin"
        cmdInicializarDispo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdInicializarDispo.Appearance.Options.UseFont = True
        cmdInicializarDispo.Appearance.Options.UseTextOptions = True
        cmdInicializarDispo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        cmdInicializarDispo.ImageOptions.SvgImage = CType(resources.GetObject("cmdInicializarDispo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdInicializarDispo.Location = New System.Drawing.Point(12, 366)
        cmdInicializarDispo.Name = "cmdInicializarDispo"
        cmdInicializarDispo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        cmdInicializarDispo.Size = New System.Drawing.Size(360, 55)
        cmdInicializarDispo.TabIndex = 1831
        cmdInicializarDispo.Text = "Inicializar Control de Disponibilidad"
        tabCrm.Caption = " C.R.M."
        tabCrm.Controls.Add(Me.PanelControl6)
        tabCrm.ImageOptions.SvgImage = CType(resources.GetObject("tabCrm.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        tabCrm.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        tabCrm.Name = "tabCrm"
        tabCrm.Size = New System.Drawing.Size(877, 589)
        PanelControl6.AccessibleName = "COLORSKIN"
        PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl6.Controls.Add(Me.PanelControl5)
        PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        PanelControl6.Location = New System.Drawing.Point(0, 0)
        PanelControl6.Name = "PanelControl6"
        PanelControl6.Size = New System.Drawing.Size(877, 589)
        PanelControl6.TabIndex = 1792
        PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelControl5.Controls.Add(Me.LabelControl5)
        PanelControl5.Controls.Add(Me.LabelControl2)
        PanelControl5.Controls.Add(Me.chkIgualarFecCrmDoc)
        PanelControl5.Controls.Add(Me.slueCambioGrupos)
        PanelControl5.Controls.Add(Me.chkCalgoogleTipEvento)
        PanelControl5.Controls.Add(Me.slueEventoCalenNotas)
        PanelControl5.Controls.Add(Me.chkCheckList)
        PanelControl5.Controls.Add(Me.slueEtapaCalenNotas)
        PanelControl5.Controls.Add(Me.chkUsarEspacio)
        PanelControl5.Controls.Add(Me.chkCalendarioNotas)
        PanelControl5.Controls.Add(Me.chkNoUsarArtistas)
        PanelControl5.Controls.Add(Me.slueEtapaDiaTrabajo)
        PanelControl5.Controls.Add(Me.txtCdClienteEA)
        PanelControl5.Controls.Add(Me.slueCambioEtapaCobrado)
        PanelControl5.Controls.Add(Me.txtDiasDuraEvento)
        PanelControl5.Controls.Add(Me.txtEmailCambioEtapa)
        PanelControl5.Controls.Add(Me.slueEtapaAvisoEmail)
        PanelControl5.Location = New System.Drawing.Point(12, 12)
        PanelControl5.Name = "PanelControl5"
        PanelControl5.Size = New System.Drawing.Size(853, 562)
        PanelControl5.TabIndex = 1917
        LabelControl5.AccessibleName = "COLORSKIN"
        LabelControl5.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Appearance.Options.UseTextOptions = True
        LabelControl5.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl5.Location = New System.Drawing.Point(747, 152)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New System.Drawing.Size(105, 258)
        LabelControl5.TabIndex = 1918
        LabelControl2.AccessibleName = "COLORSKIN"
        LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Appearance.Options.UseTextOptions = True
        LabelControl2.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl2.Location = New System.Drawing.Point(1, 411)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(851, 150)
        LabelControl2.TabIndex = 1917
        chkIgualarFecCrmDoc.Location = New System.Drawing.Point(1, 1)
        chkIgualarFecCrmDoc.Name = "chkIgualarFecCrmDoc"
        chkIgualarFecCrmDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkIgualarFecCrmDoc.Properties.Appearance.Options.UseFont = True
        chkIgualarFecCrmDoc.Properties.AutoHeight = False
        chkIgualarFecCrmDoc.Properties.Caption = "(1) - Preguntar si se Igualan las Fechas de Inicio y Fin del C.R.M. en los Docume" &
    "ntos Vinculados Manualmente"
        chkIgualarFecCrmDoc.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkIgualarFecCrmDoc.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkIgualarFecCrmDoc.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkIgualarFecCrmDoc.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkIgualarFecCrmDoc.Size = New System.Drawing.Size(851, 30)
        chkIgualarFecCrmDoc.TabIndex = 1887
        slueCambioGrupos.EditValue = " "
        slueCambioGrupos.Location = New System.Drawing.Point(1, 374)
        slueCambioGrupos.Name = "slueCambioGrupos"
        slueCambioGrupos.Properties.AdvancedModeOptions.Label = "(12) - Al cambiar un Evento a esta Etapa, preguntar si desea crear el Pedido:"
        slueCambioGrupos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueCambioGrupos.Properties.Appearance.Options.UseFont = True
        slueCambioGrupos.Properties.AutoHeight = False
        slueCambioGrupos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueCambioGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueCambioGrupos.Properties.NullText = ""
        slueCambioGrupos.Properties.PopupView = Me.slueGruposView
        slueCambioGrupos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        slueCambioGrupos.Size = New System.Drawing.Size(745, 36)
        slueCambioGrupos.TabIndex = 1916
        slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueGruposView.Name = "slueGruposView"
        slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueGruposView.OptionsView.ShowGroupPanel = False
        chkCalgoogleTipEvento.Location = New System.Drawing.Point(1, 31)
        chkCalgoogleTipEvento.Name = "chkCalgoogleTipEvento"
        chkCalgoogleTipEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCalgoogleTipEvento.Properties.Appearance.Options.UseFont = True
        chkCalgoogleTipEvento.Properties.AutoHeight = False
        chkCalgoogleTipEvento.Properties.Caption = "(2) - Utilizar Calendario Google Asociado a los Tipos de Eventos"
        chkCalgoogleTipEvento.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkCalgoogleTipEvento.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkCalgoogleTipEvento.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkCalgoogleTipEvento.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkCalgoogleTipEvento.Size = New System.Drawing.Size(851, 30)
        chkCalgoogleTipEvento.TabIndex = 1888
        slueEventoCalenNotas.EditValue = " "
        slueEventoCalenNotas.Location = New System.Drawing.Point(553, 337)
        slueEventoCalenNotas.Name = "slueEventoCalenNotas"
        slueEventoCalenNotas.Properties.AdvancedModeOptions.Label = "Tipo de Evento por Defecto:"
        slueEventoCalenNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueEventoCalenNotas.Properties.Appearance.Options.UseFont = True
        slueEventoCalenNotas.Properties.AutoHeight = False
        slueEventoCalenNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueEventoCalenNotas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueEventoCalenNotas.Properties.NullText = ""
        slueEventoCalenNotas.Properties.PopupView = Me.slueEventoCalenNotasView
        slueEventoCalenNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        slueEventoCalenNotas.Size = New System.Drawing.Size(193, 36)
        slueEventoCalenNotas.TabIndex = 1914
        slueEventoCalenNotasView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueEventoCalenNotasView.Name = "slueEventoCalenNotasView"
        slueEventoCalenNotasView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueEventoCalenNotasView.OptionsView.ShowGroupPanel = False
        chkCheckList.Location = New System.Drawing.Point(1, 61)
        chkCheckList.Name = "chkCheckList"
        chkCheckList.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCheckList.Properties.Appearance.Options.UseFont = True
        chkCheckList.Properties.AutoHeight = False
        chkCheckList.Properties.Caption = "(3) - Utilizar CheckList en los eventos del C.R.M."
        chkCheckList.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkCheckList.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkCheckList.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkCheckList.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkCheckList.Size = New System.Drawing.Size(851, 30)
        chkCheckList.TabIndex = 1889
        slueEtapaCalenNotas.EditValue = " "
        slueEtapaCalenNotas.Location = New System.Drawing.Point(345, 337)
        slueEtapaCalenNotas.Name = "slueEtapaCalenNotas"
        slueEtapaCalenNotas.Properties.AdvancedModeOptions.Label = "Etapa Seleccionada por Defecto:"
        slueEtapaCalenNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueEtapaCalenNotas.Properties.Appearance.Options.UseFont = True
        slueEtapaCalenNotas.Properties.AutoHeight = False
        slueEtapaCalenNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueEtapaCalenNotas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueEtapaCalenNotas.Properties.NullText = ""
        slueEtapaCalenNotas.Properties.PopupView = Me.slueEtapaCalenNotasView
        slueEtapaCalenNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        slueEtapaCalenNotas.Size = New System.Drawing.Size(207, 36)
        slueEtapaCalenNotas.TabIndex = 1913
        slueEtapaCalenNotasView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueEtapaCalenNotasView.Name = "slueEtapaCalenNotasView"
        slueEtapaCalenNotasView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueEtapaCalenNotasView.OptionsView.ShowGroupPanel = False
        chkUsarEspacio.Location = New System.Drawing.Point(1, 91)
        chkUsarEspacio.Name = "chkUsarEspacio"
        chkUsarEspacio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkUsarEspacio.Properties.Appearance.Options.UseFont = True
        chkUsarEspacio.Properties.AutoHeight = False
        chkUsarEspacio.Properties.Caption = "(4) - Es Obligatorio el uso del Espacio al Crear o Modificar un Evento. Esta Opci" &
    "ón Anula el Lugar del Evento"
        chkUsarEspacio.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkUsarEspacio.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkUsarEspacio.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkUsarEspacio.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkUsarEspacio.Size = New System.Drawing.Size(851, 30)
        chkUsarEspacio.TabIndex = 1895
        chkCalendarioNotas.Location = New System.Drawing.Point(1, 337)
        chkCalendarioNotas.Name = "chkCalendarioNotas"
        chkCalendarioNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkCalendarioNotas.Properties.Appearance.Options.UseFont = True
        chkCalendarioNotas.Properties.AutoHeight = False
        chkCalendarioNotas.Properties.Caption = "(11) - Utilizar Ventana de Notas en el Calendario de Eventos"
        chkCalendarioNotas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkCalendarioNotas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkCalendarioNotas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkCalendarioNotas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkCalendarioNotas.Size = New System.Drawing.Size(343, 36)
        chkCalendarioNotas.TabIndex = 1912
        chkNoUsarArtistas.Location = New System.Drawing.Point(1, 121)
        chkNoUsarArtistas.Name = "chkNoUsarArtistas"
        chkNoUsarArtistas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkNoUsarArtistas.Properties.Appearance.Options.UseFont = True
        chkNoUsarArtistas.Properties.AutoHeight = False
        chkNoUsarArtistas.Properties.Caption = "(5) - No Utilizar Artistas en la Hoja de Ruta. (Anula la Hospitalidad, Aparcamien" &
    "to de Artistas y Datos de Camerinos)"
        chkNoUsarArtistas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        chkNoUsarArtistas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        chkNoUsarArtistas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        chkNoUsarArtistas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        chkNoUsarArtistas.Size = New System.Drawing.Size(851, 30)
        chkNoUsarArtistas.TabIndex = 1900
        slueEtapaDiaTrabajo.EditValue = " "
        slueEtapaDiaTrabajo.Location = New System.Drawing.Point(1, 300)
        slueEtapaDiaTrabajo.Name = "slueEtapaDiaTrabajo"
        slueEtapaDiaTrabajo.Properties.AdvancedModeOptions.Label = "(10) - Al Incluir un Día de Trabajo en las Hojas de Ruta se Duplica el Evento y s" &
    "e Clasifica en la siguiente Etapa:"
        slueEtapaDiaTrabajo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
