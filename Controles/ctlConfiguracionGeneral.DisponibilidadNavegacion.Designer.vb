Partial Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de componentes requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de componentes. 
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlConfiguracionGeneral))
        Me.LabelControl154.Location = New System.Drawing.Point(465, 532)
        Me.LabelControl154.Name = "LabelControl154"
        Me.LabelControl154.Size = New System.Drawing.Size(10, 15)
        Me.LabelControl154.TabIndex = 1805
        Me.LabelControl154.Text = "%"
        Me.LabelControl153.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl153.Appearance.Options.UseFont = True
        Me.LabelControl153.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl153.Location = New System.Drawing.Point(386, 532)
        Me.LabelControl153.Name = "LabelControl153"
        Me.LabelControl153.Size = New System.Drawing.Size(42, 15)
        Me.LabelControl153.TabIndex = 1804
        Me.LabelControl153.Text = "Hasta el"
        Me.LabelControl152.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl152.Appearance.Options.UseFont = True
        Me.LabelControl152.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl152.Location = New System.Drawing.Point(225, 532)
        Me.LabelControl152.Name = "LabelControl152"
        Me.LabelControl152.Size = New System.Drawing.Size(132, 15)
        Me.LabelControl152.TabIndex = 1803
        Me.LabelControl152.Text = "Porcentajes de Beneficio:"
        Me.txtporBeneCrm1.EditValue = "20"
        Me.txtporBeneCrm1.EnterMoveNextControl = True
        Me.txtporBeneCrm1.Location = New System.Drawing.Point(434, 528)
        Me.txtporBeneCrm1.Name = "txtporBeneCrm1"
        Me.txtporBeneCrm1.Properties.AccessibleName = "Entero"
        Me.txtporBeneCrm1.Properties.AutoHeight = False
        Me.txtporBeneCrm1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtporBeneCrm1.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtporBeneCrm1.Properties.MaskSettings.Set("mask", "d")
        Me.txtporBeneCrm1.Size = New System.Drawing.Size(30, 23)
        Me.txtporBeneCrm1.TabIndex = 1802
        Me.txtporBeneCrm1.Tag = ""
        Me.txtporBeneCrm1.ToolTipTitle = "Código"
        Me.LabelControl151.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl151.Appearance.Options.UseFont = True
        Me.LabelControl151.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl151.Location = New System.Drawing.Point(132, 532)
        Me.LabelControl151.Name = "LabelControl151"
        Me.LabelControl151.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl151.TabIndex = 1801
        Me.LabelControl151.Text = "C.R.M."
        Me.LabelControl149.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl149.Appearance.Options.UseFont = True
        Me.LabelControl149.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl149.Location = New System.Drawing.Point(132, 590)
        Me.LabelControl149.Name = "LabelControl149"
        Me.LabelControl149.Size = New System.Drawing.Size(61, 15)
        Me.LabelControl149.TabIndex = 1798
        Me.LabelControl149.Text = "C.I.F - N.I.F."
        Me.btnIgualarCif.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIgualarCif.Appearance.Options.UseFont = True
        Me.btnIgualarCif.Appearance.Options.UseTextOptions = True
        Me.btnIgualarCif.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnIgualarCif.ImageOptions.Image = CType(resources.GetObject("btnIgualarCif.ImageOptions.Image"), System.Drawing.Image)
        Me.btnIgualarCif.ImageOptions.SvgImage = CType(resources.GetObject("btnIgualarCif.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnIgualarCif.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnIgualarCif.Location = New System.Drawing.Point(225, 579)
        Me.btnIgualarCif.Name = "btnIgualarCif"
        Me.btnIgualarCif.Size = New System.Drawing.Size(750, 37)
        Me.btnIgualarCif.TabIndex = 1797
        Me.btnIgualarCif.Text = "Eliminar los siguientes caracteres del campo C.I.F.     punto .  coma ,  guión " &
    "medio -  guión bajo _  asterisco *  barras / \"
        Me.LabelControl147.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl147.Appearance.Options.UseFont = True
        Me.LabelControl147.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl147.Location = New System.Drawing.Point(981, 416)
        Me.LabelControl147.Name = "LabelControl147"
        Me.LabelControl147.Size = New System.Drawing.Size(500, 15)
        Me.LabelControl147.TabIndex = 1793
        Me.LabelControl147.Text = "(NOTA: Los Eventos Archivados pueden volver a ser activos desde la propia ventana" &
    " del C.R.M.)"
        Me.LabelControl28.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl28.Appearance.Options.UseFont = True
        Me.LabelControl28.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl28.Location = New System.Drawing.Point(664, 474)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(868, 15)
        Me.LabelControl28.TabIndex = 1792
        Me.LabelControl28.Text = "(NOTA: Asegurese de que la ventana del C.R.M. está cerrada y de que otros usuario" &
    "s Tampoco tienen el C.R.M. abierto, con el fin de evitar que el proceso se ralent" &
    "ice)"
        Me.LabelControl143.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl143.Appearance.Options.UseFont = True
        Me.LabelControl143.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl143.Location = New System.Drawing.Point(442, 416)
        Me.LabelControl143.Name = "LabelControl143"
        Me.LabelControl143.Size = New System.Drawing.Size(29, 15)
        Me.LabelControl143.TabIndex = 1787
        Me.LabelControl143.Text = "Etapa"
        Me.LabelControl142.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl142.Appearance.Options.UseFont = True
        Me.LabelControl142.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl142.Location = New System.Drawing.Point(132, 474)
        Me.LabelControl142.Name = "LabelControl142"
        Me.LabelControl142.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl142.TabIndex = 1786
        Me.LabelControl142.Text = "C.R.M."
        Me.slueEtapasArchivar.EditValue = " "
        Me.slueEtapasArchivar.Location = New System.Drawing.Point(477, 412)
        Me.slueEtapasArchivar.Name = "slueEtapasArchivar"
        Me.slueEtapasArchivar.Properties.AutoHeight = False
        Me.slueEtapasArchivar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapasArchivar.Properties.NullText = ""
        Me.slueEtapasArchivar.Properties.PopupView = Me.slueEtapasArchivarView
        Me.slueEtapasArchivar.Size = New System.Drawing.Size(299, 23)
        Me.slueEtapasArchivar.TabIndex = 1784
        Me.slueEtapasArchivarView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapasArchivarView.Name = "slueEtapasArchivarView"
        Me.slueEtapasArchivarView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapasArchivarView.OptionsView.ShowGroupPanel = False
        Me.cmdMarcarPediCRM.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMarcarPediCRM.Appearance.Options.UseFont = True
        Me.cmdMarcarPediCRM.Appearance.Options.UseTextOptions = True
        Me.cmdMarcarPediCRM.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdMarcarPediCRM.ImageOptions.SvgImage = CType(resources.GetObject("cmdMarcarPediCRM.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMarcarPediCRM.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMarcarPediCRM.Location = New System.Drawing.Point(225, 463)
        Me.cmdMarcarPediCRM.Name = "cmdMarcarPediCRM"
        Me.cmdMarcarPediCRM.Size = New System.Drawing.Size(370, 37)
        Me.cmdMarcarPediCRM.TabIndex = 1783
        Me.cmdMarcarPediCRM.Text = "Marcar los eventos que tienen al menos un Pedido"
        Me.LabelControl139.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl139.Appearance.Options.UseFont = True
        Me.LabelControl139.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl139.Location = New System.Drawing.Point(186, 335)
        Me.LabelControl139.Name = "LabelControl139"
        Me.LabelControl139.Size = New System.Drawing.Size(656, 15)
        Me.LabelControl139.TabIndex = 1781
        Me.LabelControl139.Text = "Esta Opción Calculará la Disponibilidad para el Presupuesto Actúal SIN TENER EN C" &
    "UENTA LOS PRESUPUESTOS REALIZADOS."
        Me.LabelControl138.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl138.Appearance.Options.UseFont = True
        Me.LabelControl138.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl138.Location = New System.Drawing.Point(186, 316)
        Me.LabelControl138.Name = "LabelControl138"
        Me.LabelControl138.Size = New System.Drawing.Size(500, 15)
        Me.LabelControl138.TabIndex = 1780
        Me.LabelControl138.Text = "Todas las Pedidas + Todas las Alquiladas menos la Cantidad de la Línea del Presup" &
    "uesto Actúal."
        Me.LabelControl136.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl136.Appearance.Options.UseFont = True
        Me.LabelControl136.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl136.Location = New System.Drawing.Point(186, 297)
        Me.LabelControl136.Name = "LabelControl136"
        Me.LabelControl136.Size = New System.Drawing.Size(237, 15)
        Me.LabelControl136.TabIndex = 1778
        Me.LabelControl136.Text = "Información del Cálculo de la Disponibilidad:"
        Me.chlNoCalcuPresuDispoActual.Location = New System.Drawing.Point(132, 259)
        Me.chlNoCalcuPresuDispoActual.Name = "chlNoCalcuPresuDispoActual"
        Me.chlNoCalcuPresuDispoActual.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chlNoCalcuPresuDispoActual.Properties.Appearance.Options.UseFont = True
        Me.chlNoCalcuPresuDispoActual.Properties.Appearance.Options.UseTextOptions = True
        Me.chlNoCalcuPresuDispoActual.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chlNoCalcuPresuDispoActual.Properties.AutoHeight = False
        Me.chlNoCalcuPresuDispoActual.Properties.Caption = "(5) Al Realizar un Presupuesto Sólo se Tendrá en Cuenta los Pedidos y Albaranes p" &
    "ara calcular la Disponibilidad.  (NO SE TENDRAN EN CUENTA LOS PRESUPUESTOS, SOLO " &
    "EL ACTUAL)"
        Me.chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chlNoCalcuPresuDispoActual.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chlNoCalcuPresuDispoActual.Size = New System.Drawing.Size(1031, 30)
        Me.chlNoCalcuPresuDispoActual.TabIndex = 1777
        Me.chlNoCalcuPresuDispoActual.Tag = "Admin"
        Me.LabelControl135.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl135.Appearance.Options.UseFont = True
        Me.LabelControl135.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl135.Location = New System.Drawing.Point(225, 416)
        Me.LabelControl135.Name = "LabelControl135"
        Me.LabelControl135.Size = New System.Drawing.Size(120, 15)
        Me.LabelControl135.TabIndex = 1775
        Me.LabelControl135.Text = "Fecha Menor o Igual a:"
        Me.dtFechaCRM.EditValue = ""
        Me.dtFechaCRM.EnterMoveNextControl = True
        Me.dtFechaCRM.Location = New System.Drawing.Point(348, 412)
        Me.dtFechaCRM.Name = "dtFechaCRM"
        Me.dtFechaCRM.Properties.AutoHeight = False
        Me.dtFechaCRM.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaCRM.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaCRM.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaCRM.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaCRM.Properties.EditFormat.FormatString = ""
        Me.dtFechaCRM.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaCRM.Properties.MaskSettings.Set("mask", "")
        Me.dtFechaCRM.Size = New System.Drawing.Size(80, 23)
        Me.dtFechaCRM.TabIndex = 1774
        Me.dtFechaCRM.Tag = "fecAlta"
        Me.dtFechaCRM.ToolTipTitle = "Fecha de Alta"
        Me.btnArchivarCRM.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnArchivarCRM.Appearance.Options.UseFont = True
        Me.btnArchivarCRM.Appearance.Options.UseTextOptions = True
        Me.btnArchivarCRM.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.btnArchivarCRM.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnArchivarCRM.AppearanceDisabled.Options.UseFont = True
        Me.btnArchivarCRM.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnArchivarCRM.AppearanceHovered.Options.UseFont = True
        Me.btnArchivarCRM.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnArchivarCRM.AppearancePressed.Options.UseFont = True
        Me.btnArchivarCRM.ImageOptions.SvgImage = CType(resources.GetObject("btnArchivarCRM.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnArchivarCRM.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnArchivarCRM.Location = New System.Drawing.Point(782, 412)
        Me.btnArchivarCRM.Name = "btnArchivarCRM"
        Me.btnArchivarCRM.Size = New System.Drawing.Size(138, 23)
        Me.btnArchivarCRM.TabIndex = 1773
        Me.btnArchivarCRM.Text = "Archivar Eventos"
        Me.LabelControl134.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl134.Appearance.Options.UseFont = True
        Me.LabelControl134.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl134.Location = New System.Drawing.Point(132, 416)
        Me.LabelControl134.Name = "LabelControl134"
        Me.LabelControl134.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl134.TabIndex = 1772
        Me.LabelControl134.Text = "C.R.M."
        Me.LabelControl83.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl83.Appearance.Options.UseFont = True
        Me.LabelControl83.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl83.Location = New System.Drawing.Point(90, 23)
        Me.LabelControl83.Name = "LabelControl83"
        Me.LabelControl83.Size = New System.Drawing.Size(97, 15)
        Me.LabelControl83.TabIndex = 1771
        Me.LabelControl83.Text = "DISPONIBILIDAD"
        Me.cmdInicializarDispo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInicializarDispo.Appearance.Options.UseFont = True
        Me.cmdInicializarDispo.Appearance.Options.UseTextOptions = True
        Me.cmdInicializarDispo.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdInicializarDispo.ImageOptions.Image = CType(resources.GetObject("cmdInicializarDispo.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdInicializarDispo.Location = New System.Drawing.Point(1409, 160)
        Me.cmdInicializarDispo.Name = "cmdInicializarDispo"
        Me.cmdInicializarDispo.Size = New System.Drawing.Size(193, 123)
        Me.cmdInicializarDispo.TabIndex = 1769
        Me.cmdInicializarDispo.Text = "Inicializar Control de Disponibilidad"
        Me.chkDispoAgrupaFecha.Location = New System.Drawing.Point(132, 353)
        Me.chkDispoAgrupaFecha.Name = "chkDispoAgrupaFecha"
        Me.chkDispoAgrupaFecha.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDispoAgrupaFecha.Properties.Appearance.Options.UseFont = True
        Me.chkDispoAgrupaFecha.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDispoAgrupaFecha.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkDispoAgrupaFecha.Properties.AutoHeight = False
        Me.chkDispoAgrupaFecha.Properties.Caption = "(6) Agrupar por Fechas en el Resumen de Disponibilidad. (Totaliza la Disponibilida" &
    "d en todos los Almacenes)"
        Me.chkDispoAgrupaFecha.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkDispoAgrupaFecha.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkDispoAgrupaFecha.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkDispoAgrupaFecha.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkDispoAgrupaFecha.Size = New System.Drawing.Size(929, 30)
        Me.chkDispoAgrupaFecha.TabIndex = 1768
        Me.chkDispoAgrupaFecha.Tag = "Admin"
        Me.chkPreNoCalculaDispo.Location = New System.Drawing.Point(132, 212)
        Me.chkPreNoCalculaDispo.Name = "chkPreNoCalculaDispo"
        Me.chkPreNoCalculaDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreNoCalculaDispo.Properties.Appearance.Options.UseFont = True
        Me.chkPreNoCalculaDispo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPreNoCalculaDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkPreNoCalculaDispo.Properties.AutoHeight = False
        Me.chkPreNoCalculaDispo.Properties.Caption = "(4) Los Presupuestos no SUMAN en el Cálculo de Disponibilidad."
        Me.chkPreNoCalculaDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkPreNoCalculaDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkPreNoCalculaDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkPreNoCalculaDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPreNoCalculaDispo.Size = New System.Drawing.Size(929, 30)
        Me.chkPreNoCalculaDispo.TabIndex = 1767
        Me.chkPreNoCalculaDispo.Tag = "Admin"
        Me.chkBloqAlbDispo.Location = New System.Drawing.Point(132, 165)
        Me.chkBloqAlbDispo.Name = "chkBloqAlbDispo"
        Me.chkBloqAlbDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBloqAlbDispo.Properties.Appearance.Options.UseFont = True
        Me.chkBloqAlbDispo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkBloqAlbDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkBloqAlbDispo.Properties.AutoHeight = False
        Me.chkBloqAlbDispo.Properties.Caption = "(3) Bloquear la Introducción ó Modificación de Líneas en los Albaranes si no exist" &
    "e Disponibilidad del Articulo para las Fechas Solicitadas."
        Me.chkBloqAlbDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkBloqAlbDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkBloqAlbDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkBloqAlbDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkBloqAlbDispo.Size = New System.Drawing.Size(929, 30)
        Me.chkBloqAlbDispo.TabIndex = 1766
        Me.chkBloqAlbDispo.Tag = "Admin"
        Me.chkBloqPedDispo.Location = New System.Drawing.Point(132, 118)
        Me.chkBloqPedDispo.Name = "chkBloqPedDispo"
        Me.chkBloqPedDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBloqPedDispo.Properties.Appearance.Options.UseFont = True
        Me.chkBloqPedDispo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkBloqPedDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkBloqPedDispo.Properties.AutoHeight = False
        Me.chkBloqPedDispo.Properties.Caption = "(2) Bloquear la Introducción ó Modificación de Líneas en los Pedidos si no existe" &
    " Disponibilidad del Articulo para las Fechas Solicitadas."
        Me.chkBloqPedDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkBloqPedDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkBloqPedDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkBloqPedDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkBloqPedDispo.Size = New System.Drawing.Size(929, 30)
        Me.chkBloqPedDispo.TabIndex = 1765
        Me.chkBloqPedDispo.Tag = "Admin"
        Me.chkBloqPreDispo.Location = New System.Drawing.Point(132, 71)
        Me.chkBloqPreDispo.Name = "chkBloqPreDispo"
        Me.chkBloqPreDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBloqPreDispo.Properties.Appearance.Options.UseFont = True
        Me.chkBloqPreDispo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkBloqPreDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkBloqPreDispo.Properties.AutoHeight = False
        Me.chkBloqPreDispo.Properties.Caption = "(1) Bloquear la Introducción ó Modificación de Líneas en los Presupuestos si no ex" &
    "iste Disponibilidad del Articulo para las Fechas Solicitadas."
        Me.chkBloqPreDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkBloqPreDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkBloqPreDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkBloqPreDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkBloqPreDispo.Size = New System.Drawing.Size(929, 30)
        Me.chkBloqPreDispo.TabIndex = 1764
        Me.chkBloqPreDispo.Tag = "Admin"
        Me.chkControlDispo.Location = New System.Drawing.Point(90, 35)
        Me.chkControlDispo.Name = "chkControlDispo"
        Me.chkControlDispo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkControlDispo.Properties.Appearance.Options.UseFont = True
        Me.chkControlDispo.Properties.Appearance.Options.UseTextOptions = True
        Me.chkControlDispo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkControlDispo.Properties.AutoHeight = False
        Me.chkControlDispo.Properties.Caption = "Activar Control de Disponibilidad de Material"
        Me.chkControlDispo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkControlDispo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkControlDispo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkControlDispo.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkControlDispo.Size = New System.Drawing.Size(929, 30)
        Me.chkControlDispo.TabIndex = 1763
        Me.chkControlDispo.Tag = "Admin"
        Me.txtsLicencia.EditValue = "A-258"
        Me.txtsLicencia.Location = New System.Drawing.Point(440, 320)
        Me.txtsLicencia.Name = "txtsLicencia"
        Me.txtsLicencia.Properties.ReadOnly = True
        Me.txtsLicencia.Size = New System.Drawing.Size(99, 20)
        Me.txtsLicencia.TabIndex = 1426
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Location = New System.Drawing.Point(346, 286)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl22.TabIndex = 1425
        Me.LabelControl22.Text = "Licencia:"
        Me.txtVersionBD.EditValue = "MS SQL SERVER"
        Me.txtVersionBD.Location = New System.Drawing.Point(440, 350)
        Me.txtVersionBD.Name = "txtVersionBD"
        Me.txtVersionBD.Properties.ReadOnly = True
        Me.txtVersionBD.Size = New System.Drawing.Size(99, 20)
        Me.txtVersionBD.TabIndex = 1424
        Me.LabelControl20.Location = New System.Drawing.Point(361, 358)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl20.TabIndex = 1423
        Me.LabelControl20.Text = "Base de Datos:"
        Me.LabelControl18.Location = New System.Drawing.Point(361, 328)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(41, 13)
        Me.LabelControl18.TabIndex = 1422
        Me.LabelControl18.Text = "Número:"
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage7)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage8)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(1, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage7, Me.NavigationPage8})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage7
        Me.NavigationMAIN.Size = New System.Drawing.Size(1839, 930)
        Me.NavigationMAIN.TabIndex = 1589
        Me.NavigationMAIN.Text = "NavigationFrame2"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 100
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 1000
        Me.NavigationMAIN.TransitionType = CType(7, DevExpress.Utils.Animation.Transitions)
        Me.NavigationPage7.Caption = "NavigationPage7"
        Me.NavigationPage7.Controls.Add(Me.LabelControl140)
        Me.NavigationPage7.Controls.Add(Me.SimpleButton1)
        Me.NavigationPage7.Controls.Add(Me.LabelControl19)
        Me.NavigationPage7.Controls.Add(Me.LabelControl23)
        Me.NavigationPage7.Controls.Add(Me.LabelControl24)
        Me.NavigationPage7.Controls.Add(Me.LabelControl115)
        Me.NavigationPage7.Controls.Add(Me.txtClaveAdmin)
        Me.NavigationPage7.Controls.Add(Me.LabelControl18)
        Me.NavigationPage7.Controls.Add(Me.LabelControl20)
        Me.NavigationPage7.Controls.Add(Me.txtVersionBD)
        Me.NavigationPage7.Controls.Add(Me.LabelControl22)
        Me.NavigationPage7.Controls.Add(Me.txtsLicencia)
        Me.NavigationPage7.Name = "NavigationPage7"
        Me.NavigationPage7.Size = New System.Drawing.Size(1839, 930)
        Me.LabelControl140.Appearance.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.LabelControl140.Appearance.Options.UseFont = True
        Me.LabelControl140.Location = New System.Drawing.Point(346, 414)
        Me.LabelControl140.Name = "LabelControl140"
        Me.LabelControl140.Size = New System.Drawing.Size(172, 18)
        Me.LabelControl140.TabIndex = 1734
        Me.LabelControl140.Text = "Contraseña Administrador:"
        Me.SimpleButton1.Location = New System.Drawing.Point(16, 361)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(62, 18)
        Me.SimpleButton1.TabIndex = 1733
        Me.SimpleButton1.Text = "NO TOCAR"
        Me.SimpleButton1.Visible = False
        Me.LabelControl19.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl19.Appearance.Options.UseFont = True
        Me.LabelControl19.Appearance.Options.UseTextOptions = True
        Me.LabelControl19.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl19.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl19.Location = New System.Drawing.Point(290, 57)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(929, 41)
        Me.LabelControl19.TabIndex = 1729
        Me.LabelControl19.Text = "OPCIONES DE CONFIGURACÓN GENERAL"
        Me.LabelControl23.Location = New System.Drawing.Point(346, 224)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(391, 13)
        Me.LabelControl23.TabIndex = 1728
        Me.LabelControl23.Text = "Si no está seguro Contacte con Fentetec99 para recibir el asesoramiento oportuno."
        Me.LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl24.Appearance.Options.UseFont = True
        Me.LabelControl24.Location = New System.Drawing.Point(346, 189)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(858, 21)
        Me.LabelControl24.TabIndex = 1727
        Me.LabelControl24.Text = "El uso Incorrecto de las Opciones de Configuración General puede dar lugar a un c" &
    "omportamiento diferente de la Aplicación."
        Me.LabelControl115.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl115.Appearance.Options.UseFont = True
        Me.LabelControl115.Location = New System.Drawing.Point(346, 140)
        Me.LabelControl115.Name = "LabelControl115"
        Me.LabelControl115.Size = New System.Drawing.Size(74, 17)
        Me.LabelControl115.TabIndex = 1726
        Me.LabelControl115.Text = "¡ATENCIÓN!"
        Me.txtClaveAdmin.Location = New System.Drawing.Point(440, 438)
        Me.txtClaveAdmin.Name = "txtClaveAdmin"
        Me.txtClaveAdmin.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClaveAdmin.Size = New System.Drawing.Size(99, 20)
        Me.txtClaveAdmin.TabIndex = 0
        Me.NavigationPage8.Caption = "NavigationPage8"
        Me.NavigationPage8.Controls.Add(Me.TabPane)
        Me.NavigationPage8.Controls.Add(Me.PanelControl2)
        Me.NavigationPage8.Name = "NavigationPage8"
        Me.NavigationPage8.Size = New System.Drawing.Size(1839, 930)
        Me.TabPane.Appearance.BackColor = System.Drawing.Color.White
        Me.TabPane.Appearance.Options.UseBackColor = True
        Me.TabPane.Controls.Add(Me.TabOpciones1)
        Me.TabPane.Controls.Add(Me.TabOpciones)
        Me.TabPane.Controls.Add(Me.TabDatosEmpresa)
        Me.TabPane.Controls.Add(Me.TabDatosDefecto)
        Me.TabPane.Controls.Add(Me.TabContadores)
        Me.TabPane.Controls.Add(Me.TabUtilidades)
        Me.TabPane.Controls.Add(Me.TabConta)
        Me.TabPane.Controls.Add(Me.TabCRM)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Location = New System.Drawing.Point(0, 64)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = CType(3, DevExpress.XtraBars.Navigation.ItemShowMode)
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDatosEmpresa, Me.TabOpciones, Me.TabOpciones1, Me.TabCRM, Me.TabConta, Me.TabDatosDefecto, Me.TabContadores, Me.TabUtilidades})
        Me.TabPane.RegularSize = New System.Drawing.Size(1839, 866)
        Me.TabPane.SelectedPage = Me.TabDatosEmpresa
        Me.TabPane.Size = New System.Drawing.Size(1839, 866)
        Me.TabPane.TabIndex = 1709
        Me.TabPane.Text = "TabPane2"
        Me.TabOpciones1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabOpciones1.Appearance.Options.UseBackColor = True
        Me.TabOpciones1.Caption = "Opciones 2"
        Me.TabOpciones1.Controls.Add(Me.LabelControl141)
        Me.TabOpciones1.Controls.Add(Me.txtIdioma)
        Me.TabOpciones1.Controls.Add(Me.chkTagsRfid)
        Me.TabOpciones1.Controls.Add(Me.chkBroker)
        Me.TabOpciones1.Controls.Add(Me.chkUtilEan)
        Me.TabOpciones1.Controls.Add(Me.chkbNoVenderSTcero)
        Me.TabOpciones1.Controls.Add(Me.chkbCalcularSobreCoste)
        Me.TabOpciones1.Controls.Add(Me.LabelControl9)
        Me.TabOpciones1.Controls.Add(Me.txtnDecimalPre)
        Me.TabOpciones1.Controls.Add(Me.LabelControl11)
        Me.TabOpciones1.Controls.Add(Me.txtnDecimalCant)
        Me.TabOpciones1.Controls.Add(Me.LabelControl12)
        Me.TabOpciones1.Controls.Add(Me.txtnDecimalPorcent)
        Me.TabOpciones1.Controls.Add(Me.chkMarcaModeloGD)
        Me.TabOpciones1.Controls.Add(Me.LabelControl105)
        Me.TabOpciones1.Controls.Add(Me.txtDescripcionT0)
        Me.TabOpciones1.Controls.Add(Me.txtDescripcionT4)
        Me.TabOpciones1.Controls.Add(Me.LabelControl54)
        Me.TabOpciones1.Controls.Add(Me.LabelControl106)
        Me.TabOpciones1.Controls.Add(Me.txtDescripcionT1)
        Me.TabOpciones1.Controls.Add(Me.txtDescripcionT3)
        Me.TabOpciones1.Controls.Add(Me.LabelControl103)
        Me.TabOpciones1.Controls.Add(Me.LabelControl104)
        Me.TabOpciones1.Controls.Add(Me.txtDescripcionT2)
        Me.TabOpciones1.Controls.Add(Me.LabelControl1)
        Me.TabOpciones1.Controls.Add(Me.LabelControl44)
        Me.TabOpciones1.Controls.Add(Me.txtDiasValidezPresu)
        Me.TabOpciones1.Controls.Add(Me.LabelControl94)
        Me.TabOpciones1.Controls.Add(Me.LabelControl10)
        Me.TabOpciones1.Controls.Add(Me.LabelControl126)
        Me.TabOpciones1.ImageOptions.SvgImage = CType(resources.GetObject("TabOpciones1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabOpciones1.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabOpciones1.Name = "TabOpciones1"
        Me.TabOpciones1.Size = New System.Drawing.Size(1839, 831)
        Me.LabelControl141.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl141.Appearance.Options.UseFont = True
        Me.LabelControl141.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl141.Location = New System.Drawing.Point(91, 439)
        Me.LabelControl141.Name = "LabelControl141"
        Me.LabelControl141.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl141.TabIndex = 1843
        Me.LabelControl141.Text = "Idioma"
        Me.txtIdioma.EditValue = "es-ES"
        Me.txtIdioma.Location = New System.Drawing.Point(141, 437)
        Me.txtIdioma.Name = "txtIdioma"
        Me.txtIdioma.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIdioma.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIdioma.Properties.AutoHeight = False
        Me.txtIdioma.Size = New System.Drawing.Size(41, 23)
        Me.txtIdioma.TabIndex = 1844
        Me.chkTagsRfid.Location = New System.Drawing.Point(91, 282)
        Me.chkTagsRfid.Name = "chkTagsRfid"
        Me.chkTagsRfid.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTagsRfid.Properties.Appearance.Options.UseFont = True
        Me.chkTagsRfid.Properties.AutoHeight = False
        Me.chkTagsRfid.Properties.AutoWidth = True
        Me.chkTagsRfid.Properties.Caption = "(7) - Utilizar TAGS RFID"
        Me.chkTagsRfid.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkTagsRfid.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTagsRfid.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTagsRfid.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(30, 30)
        Me.chkTagsRfid.Size = New System.Drawing.Size(142, 30)
        Me.chkTagsRfid.TabIndex = 1834
        Me.chkBroker.Location = New System.Drawing.Point(91, 403)
        Me.chkBroker.Name = "chkBroker"
        Me.chkBroker.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBroker.Properties.Appearance.Options.UseFont = True
        Me.chkBroker.Properties.AutoHeight = False
        Me.chkBroker.Properties.Caption = "(9) - Utilizar Servicios Broker de MS SQL SERVER"
        Me.chkBroker.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkBroker.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkBroker.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkBroker.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkBroker.Size = New System.Drawing.Size(551, 30)
        Me.chkBroker.TabIndex = 1833
        Me.chkUtilEan.Location = New System.Drawing.Point(90, 252)
        Me.chkUtilEan.Name = "chkUtilEan"
        Me.chkUtilEan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUtilEan.Properties.Appearance.Options.UseFont = True
        Me.chkUtilEan.Properties.AutoHeight = False
        Me.chkUtilEan.Properties.Caption = "(6) - Utilizar Control de Stocks Mediante Códigos de Barras"
        Me.chkUtilEan.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgCheckBox1
        Me.chkUtilEan.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkUtilEan.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkUtilEan.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkUtilEan.Size = New System.Drawing.Size(551, 30)
        Me.chkUtilEan.TabIndex = 1832
        Me.chkbNoVenderSTcero.Location = New System.Drawing.Point(90, 222)
        Me.chkbNoVenderSTcero.Name = "chkbNoVenderSTcero"
        Me.chkbNoVenderSTcero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

    End Sub

End Class
