Partial Class ctlPresuEventos
    Inherits DevExpress.XtraEditors.XtraUserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPresuEventos))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        PanelReferencia.Location = New System.Drawing.Point(11, 11)
        PanelReferencia.Name = "PanelReferencia"
        PanelReferencia.Size = New System.Drawing.Size(1771, 160)
        PanelReferencia.TabIndex = 2472
        '
        'chkMatVenta
        '
        chkMatVenta.Location = New System.Drawing.Point(819, 72)
        chkMatVenta.Name = "chkMatVenta"
        chkMatVenta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkMatVenta.Properties.Appearance.Options.UseFont = True
        chkMatVenta.Properties.Appearance.Options.UseTextOptions = True
        chkMatVenta.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkMatVenta.Properties.AutoHeight = False
        chkMatVenta.Properties.Caption = "Material Venta"
        chkMatVenta.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        chkMatVenta.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkMatVenta.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkMatVenta.Size = New System.Drawing.Size(135, 24)
        chkMatVenta.TabIndex = 2493
        chkMatVenta.Tag = ""
        chkMatVenta.ToolTipTitle = "Material Venta"
        '
        'chkRecoge
        '
        chkRecoge.Location = New System.Drawing.Point(819, 48)
        chkRecoge.Name = "chkRecoge"
        chkRecoge.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkRecoge.Properties.Appearance.Options.UseFont = True
        chkRecoge.Properties.Appearance.Options.UseTextOptions = True
        chkRecoge.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkRecoge.Properties.AutoHeight = False
        chkRecoge.Properties.Caption = "Recoge el Cliente"
        chkRecoge.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        chkRecoge.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkRecoge.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkRecoge.Size = New System.Drawing.Size(135, 24)
        chkRecoge.TabIndex = 2492
        chkRecoge.Tag = ""
        chkRecoge.ToolTipTitle = "Recoge el Cliente"
        '
        'dtFechaAux
        '
        dtFechaAux.EditValue = ""
        dtFechaAux.EnterMoveNextControl = True
        dtFechaAux.Location = New System.Drawing.Point(255, 125)
        dtFechaAux.Name = "dtFechaAux"
        dtFechaAux.Properties.AdvancedModeOptions.Label = "Día del Evento:"
        dtFechaAux.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtFechaAux.Properties.Appearance.Options.UseFont = True
        dtFechaAux.Properties.AutoHeight = False
        dtFechaAux.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFechaAux.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaAux.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaAux.Properties.DisplayFormat.FormatString = ""
        dtFechaAux.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaAux.Properties.EditFormat.FormatString = ""
        dtFechaAux.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaAux.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaAux.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaAux.Properties.UseReadOnlyAppearance = False
        dtFechaAux.Size = New System.Drawing.Size(115, 36)
        dtFechaAux.TabIndex = 1744
        dtFechaAux.Tag = ""
        dtFechaAux.ToolTipTitle = "Fecha Auxiliar"
        '
        'LabelControl24
        '
        LabelControl24.AccessibleName = "COLORSKIN"
        LabelControl24.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelControl24.Appearance.Options.UseFont = True
        LabelControl24.Appearance.Options.UseForeColor = True
        LabelControl24.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        LabelControl24.Location = New System.Drawing.Point(371, 88)
        LabelControl24.Name = "LabelControl24"
        LabelControl24.Size = New System.Drawing.Size(84, 73)
        LabelControl24.TabIndex = 2491
        '
        'deFDevolucion
        '
        deFDevolucion.EditValue = ""
        deFDevolucion.EnterMoveNextControl = True
        deFDevolucion.Location = New System.Drawing.Point(272, 88)
        deFDevolucion.Name = "deFDevolucion"
        deFDevolucion.Properties.AdvancedModeOptions.Label = "Devolución:"
        deFDevolucion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        deFDevolucion.Properties.Appearance.Options.UseFont = True
        deFDevolucion.Properties.AutoHeight = False
        deFDevolucion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        deFDevolucion.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deFDevolucion.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        deFDevolucion.Properties.DisplayFormat.FormatString = ""
        deFDevolucion.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        deFDevolucion.Properties.EditFormat.FormatString = ""
        deFDevolucion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        deFDevolucion.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        deFDevolucion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        deFDevolucion.Properties.UseReadOnlyAppearance = False
        deFDevolucion.Size = New System.Drawing.Size(98, 36)
        deFDevolucion.TabIndex = 1741
        deFDevolucion.Tag = ""
        deFDevolucion.ToolTipTitle = "Fecha Devolución"
        '
        'btnActuFechas
        '
        btnActuFechas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnActuFechas.Appearance.Options.UseFont = True
        btnActuFechas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        btnActuFechas.ImageOptions.SvgImage = CType(resources.GetObject("btnActuFechas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnActuFechas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        btnActuFechas.Location = New System.Drawing.Point(428, 51)
        btnActuFechas.Name = "btnActuFechas"
        btnActuFechas.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        btnActuFechas.Size = New System.Drawing.Size(27, 36)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Text = "Iguala la Fecha de Inicio y Fin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en todas las Líneas de detalle"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        btnActuFechas.SuperTip = SuperToolTip1
        btnActuFechas.TabIndex = 1826
        '
        'dtFechaMontaje
        '
        dtFechaMontaje.EditValue = ""
        dtFechaMontaje.EnterMoveNextControl = True
        dtFechaMontaje.Location = New System.Drawing.Point(85, 88)
        dtFechaMontaje.Name = "dtFechaMontaje"
        dtFechaMontaje.Properties.AdvancedModeOptions.Label = "Montaje:"
        dtFechaMontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtFechaMontaje.Properties.Appearance.Options.UseFont = True
        dtFechaMontaje.Properties.AutoHeight = False
        dtFechaMontaje.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFechaMontaje.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaMontaje.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaMontaje.Properties.DisplayFormat.FormatString = ""
        dtFechaMontaje.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaMontaje.Properties.EditFormat.FormatString = ""
        dtFechaMontaje.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaMontaje.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaMontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaMontaje.Properties.UseReadOnlyAppearance = False
        dtFechaMontaje.Size = New System.Drawing.Size(84, 36)
        dtFechaMontaje.TabIndex = 1393
        dtFechaMontaje.Tag = ""
        dtFechaMontaje.ToolTipTitle = "Fecha Montaje"
        '
        'lblColorTipoEvento
        '
        lblColorTipoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        lblColorTipoEvento.Appearance.Options.UseFont = True
        lblColorTipoEvento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblColorTipoEvento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        lblColorTipoEvento.Location = New System.Drawing.Point(1, 85)
        lblColorTipoEvento.Name = "lblColorTipoEvento"
        lblColorTipoEvento.Size = New System.Drawing.Size(183, 1)
        lblColorTipoEvento.TabIndex = 2479
        '
        'dtFechaDesmontaje
        '
        dtFechaDesmontaje.EditValue = ""
        dtFechaDesmontaje.EnterMoveNextControl = True
        dtFechaDesmontaje.Location = New System.Drawing.Point(170, 88)
        dtFechaDesmontaje.Name = "dtFechaDesmontaje"
        dtFechaDesmontaje.Properties.AdvancedModeOptions.Label = "Desmontaje:"
        dtFechaDesmontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtFechaDesmontaje.Properties.Appearance.Options.UseFont = True
        dtFechaDesmontaje.Properties.AutoHeight = False
        dtFechaDesmontaje.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFechaDesmontaje.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaDesmontaje.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaDesmontaje.Properties.DisplayFormat.FormatString = ""
        dtFechaDesmontaje.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaDesmontaje.Properties.EditFormat.FormatString = ""
        dtFechaDesmontaje.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaDesmontaje.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaDesmontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaDesmontaje.Properties.UseReadOnlyAppearance = False
        dtFechaDesmontaje.Size = New System.Drawing.Size(101, 36)
        dtFechaDesmontaje.TabIndex = 1396
        dtFechaDesmontaje.Tag = ""
        dtFechaDesmontaje.ToolTipTitle = "Fecha Desmontaje"
        '
        'lblEstado
        '
        lblEstado.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        lblEstado.Appearance.Options.UseFont = True
        lblEstado.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        lblEstado.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        lblEstado.Location = New System.Drawing.Point(706, 85)
        lblEstado.Name = "lblEstado"
        lblEstado.Size = New System.Drawing.Size(105, 1)
        lblEstado.TabIndex = 1829
        '
        'txtNumero
        '
        txtNumero.EditValue = "0"
        txtNumero.Location = New System.Drawing.Point(560, 51)
        txtNumero.Name = "txtNumero"
        txtNumero.Properties.AccessibleName = "Entero"
        txtNumero.Properties.AdvancedModeOptions.Label = "Número:"
        txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNumero.Properties.Appearance.Options.UseFont = True
        txtNumero.Properties.Appearance.Options.UseTextOptions = True
        txtNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtNumero.Properties.AutoHeight = False
        txtNumero.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtNumero.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtNumero.Properties.MaskSettings.Set("mask", "d")
        txtNumero.Properties.NullText = "0"
        txtNumero.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNumero.Properties.UseReadOnlyAppearance = False
        txtNumero.Size = New System.Drawing.Size(60, 36)
        txtNumero.TabIndex = 1814
        txtNumero.Tag = ""
        txtNumero.ToolTipTitle = "Número Documento"
        '
        'tnpAlquiler
        '
        tnpAlquiler.AccessibleName = "COLORSKIN"
        tnpAlquiler.Buttons.Add(lblAlquiler)
        tnpAlquiler.DefaultCategory.Name = "TileNavCategory1"
        tnpAlquiler.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        tnpAlquiler.Location = New System.Drawing.Point(362, 57)
        tnpAlquiler.Name = "tnpAlquiler"
        tnpAlquiler.Size = New System.Drawing.Size(71, 25)
        tnpAlquiler.TabIndex = 1797
        tnpAlquiler.Text = "1"
        '
        'lblAlquiler
        '
        lblAlquiler.Appearance.BackColor = System.Drawing.Color.Gold
        lblAlquiler.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblAlquiler.Appearance.ForeColor = System.Drawing.Color.Black
        lblAlquiler.Appearance.Options.UseBackColor = True
        lblAlquiler.Appearance.Options.UseFont = True
        lblAlquiler.Appearance.Options.UseForeColor = True
        lblAlquiler.AppearanceDisabled.BackColor = System.Drawing.Color.Red
        lblAlquiler.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        lblAlquiler.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        lblAlquiler.AppearanceDisabled.Options.UseBackColor = True
        lblAlquiler.AppearanceDisabled.Options.UseFont = True
        lblAlquiler.AppearanceDisabled.Options.UseForeColor = True
        lblAlquiler.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        lblAlquiler.AppearanceHovered.Options.UseFont = True
        lblAlquiler.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        lblAlquiler.AppearanceSelected.Options.UseFont = True
        lblAlquiler.Caption = "365 Días"
        lblAlquiler.Name = "lblAlquiler"
        lblAlquiler.Visible = False
        '
        'ddOpciones
        '
        ddOpciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        ddOpciones.Appearance.Options.UseFont = True
        ddOpciones.DropDownControl = PopupMenu1
        ddOpciones.ImageOptions.SvgImage = CType(resources.GetObject("ddOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ddOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        ddOpciones.Location = New System.Drawing.Point(1588, 3)
        ddOpciones.Name = "ddOpciones"
        ddOpciones.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        ddOpciones.Size = New System.Drawing.Size(132, 36)
        ddOpciones.TabIndex = 2481
        ddOpciones.Text = "Opciones"
        '
        'PopupMenu1
        '
        PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(cmdFicha), New DevExpress.XtraBars.LinkPersistInfo(nbCambioEmpresa), New DevExpress.XtraBars.LinkPersistInfo(btnCambiarSerie), New DevExpress.XtraBars.LinkPersistInfo(nbDuplicarDoc), New DevExpress.XtraBars.LinkPersistInfo(nbVersiones), New DevExpress.XtraBars.LinkPersistInfo(nbActuNomCliente), New DevExpress.XtraBars.LinkPersistInfo(cmdAnularPendientes), New DevExpress.XtraBars.LinkPersistInfo(nbInformes), New DevExpress.XtraBars.LinkPersistInfo(nbVinculos), New DevExpress.XtraBars.LinkPersistInfo(cmdActuCondiciones), New DevExpress.XtraBars.LinkPersistInfo(nbHojaActuaciones), New DevExpress.XtraBars.LinkPersistInfo(nbComparativaPre)})
        PopupMenu1.Manager = BarManager1
        PopupMenu1.Name = "PopupMenu1"
        '
        'cmdFicha
        '
        cmdFicha.Caption = "Abrir Ficha del Cliente"
        cmdFicha.Id = 24
        cmdFicha.ImageOptions.SvgImage = CType(resources.GetObject("cmdFicha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdFicha.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        cmdFicha.ItemAppearance.Normal.Options.UseFont = True
        cmdFicha.Name = "cmdFicha"
        '
        'nbCambioEmpresa
        '
        nbCambioEmpresa.Caption = "Cambiar de Cliente este Presupuesto"
        nbCambioEmpresa.Id = 25
        nbCambioEmpresa.ImageOptions.SvgImage = CType(resources.GetObject("nbCambioEmpresa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbCambioEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbCambioEmpresa.ItemAppearance.Normal.Options.UseFont = True
        nbCambioEmpresa.Name = "nbCambioEmpresa"
        '
        'btnCambiarSerie
        '
        btnCambiarSerie.Caption = "Cambiar la Serie del Presupuesto"
        btnCambiarSerie.Id = 21
        btnCambiarSerie.ImageOptions.SvgImage = CType(resources.GetObject("btnCambiarSerie.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        btnCambiarSerie.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        btnCambiarSerie.ItemAppearance.Normal.Options.UseFont = True
        btnCambiarSerie.Name = "btnCambiarSerie"
        '
        'nbDuplicarDoc
        '
        nbDuplicarDoc.Caption = "Duplicar este Presupuesto"
        nbDuplicarDoc.Id = 23
        nbDuplicarDoc.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbDuplicarDoc.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbDuplicarDoc.ItemAppearance.Normal.Options.UseFont = True
        nbDuplicarDoc.Name = "nbDuplicarDoc"
        '
        'nbVersiones
        '
        nbVersiones.Caption = "Mostrar Versiones del Presupuesto"
        nbVersiones.Id = 27
        nbVersiones.ImageOptions.SvgImage = CType(resources.GetObject("nbVersiones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbVersiones.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbVersiones.ItemAppearance.Normal.Options.UseFont = True
        nbVersiones.Name = "nbVersiones"
        '
        'nbActuNomCliente
        '
        nbActuNomCliente.Caption = "Unificar Nombre del Cliente"
        nbActuNomCliente.Id = 28
        nbActuNomCliente.ImageOptions.SvgImage = CType(resources.GetObject("nbActuNomCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbActuNomCliente.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbActuNomCliente.ItemAppearance.Normal.Options.UseFont = True
        nbActuNomCliente.Name = "nbActuNomCliente"
        '
        'cmdAnularPendientes
        '
        cmdAnularPendientes.Caption = "Anular Artículos Pendientes de Realizar Pedido"
        cmdAnularPendientes.Id = 32
        cmdAnularPendientes.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularPendientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdAnularPendientes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        cmdAnularPendientes.ItemAppearance.Normal.Options.UseFont = True
        cmdAnularPendientes.Name = "cmdAnularPendientes"
        '
        'nbInformes
        '
        nbInformes.Caption = "Informes y Listados de Presupuestos"
        nbInformes.Id = 29
        nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        nbInformes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbInformes.ItemAppearance.Normal.Options.UseFont = True
        nbInformes.Name = "nbInformes"
        '
        'nbVinculos
        '
        nbVinculos.Caption = "Documentos Vinculados a este Presupuesto"
        nbVinculos.Id = 30
        nbVinculos.ImageOptions.SvgImage = CType(resources.GetObject("nbVinculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbVinculos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        nbVinculos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbVinculos.ItemAppearance.Normal.Options.UseFont = True
        nbVinculos.Name = "nbVinculos"
        '
        'cmdActuCondiciones
        '
        cmdActuCondiciones.Caption = "Actualizar Condiciones de Precio y Descuento del Cliente"
        cmdActuCondiciones.Id = 31
        cmdActuCondiciones.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuCondiciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        cmdActuCondiciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        cmdActuCondiciones.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        cmdActuCondiciones.ItemAppearance.Normal.Options.UseFont = True
        cmdActuCondiciones.Name = "cmdActuCondiciones"
        '
        'nbHojaActuaciones
        '
        nbHojaActuaciones.Caption = "Hoja de Actuaciones"
        nbHojaActuaciones.Id = 22
        nbHojaActuaciones.ImageOptions.SvgImage = CType(resources.GetObject("nbHojaActuaciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbHojaActuaciones.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbHojaActuaciones.ItemAppearance.Normal.Options.UseFont = True
        nbHojaActuaciones.Name = "nbHojaActuaciones"
        '
        'nbComparativaPre
        '
        nbComparativaPre.Caption = "Comparativa Presupuestos"
        nbComparativaPre.Id = 33
        nbComparativaPre.ImageOptions.SvgImage = CType(resources.GetObject("nbComparativaPre.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbComparativaPre.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        nbComparativaPre.ItemAppearance.Normal.Options.UseFont = True
        nbComparativaPre.Name = "nbComparativaPre"
        '
        'BarManager1
        '
        BarManager1.DockControls.Add(BarDockControl1)
        BarManager1.DockControls.Add(barDockControlBottom)
        BarManager1.DockControls.Add(barDockControlLeft)
        BarManager1.DockControls.Add(barDockControlRight)
        BarManager1.Form = Me
        BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {btnCambiarSerie, nbHojaActuaciones, nbDuplicarDoc, cmdFicha, nbCambioEmpresa, nbVersiones, nbActuNomCliente, nbInformes, nbVinculos, cmdActuCondiciones, cmdAnularPendientes, nbComparativaPre})
        BarManager1.MaxItemId = 35
        '
        'BarDockControl1
        '
        BarDockControl1.CausesValidation = False
        BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        BarDockControl1.Location = New System.Drawing.Point(0, 0)
        BarDockControl1.Manager = BarManager1
        BarDockControl1.Size = New System.Drawing.Size(1967, 0)
        '
        'barDockControlBottom
        '
        barDockControlBottom.CausesValidation = False
        barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        barDockControlBottom.Location = New System.Drawing.Point(0, 822)
        barDockControlBottom.Manager = BarManager1
        barDockControlBottom.Size = New System.Drawing.Size(1967, 0)
        '
        'barDockControlLeft
        '
        barDockControlLeft.CausesValidation = False
        barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        barDockControlLeft.Manager = BarManager1
        barDockControlLeft.Size = New System.Drawing.Size(0, 822)
        '
        'barDockControlRight
        '
        barDockControlRight.CausesValidation = False
        barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        barDockControlRight.Location = New System.Drawing.Point(1967, 0)
        barDockControlRight.Manager = BarManager1
        barDockControlRight.Size = New System.Drawing.Size(0, 822)
        '
        'chkAsistenciaTecnica
        '
        chkAsistenciaTecnica.Location = New System.Drawing.Point(819, 0)
        chkAsistenciaTecnica.Name = "chkAsistenciaTecnica"
        chkAsistenciaTecnica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkAsistenciaTecnica.Properties.Appearance.Options.UseFont = True
        chkAsistenciaTecnica.Properties.AutoHeight = False
        chkAsistenciaTecnica.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkAsistenciaTecnica.Properties.Caption = "Asistencia Técnica"
        chkAsistenciaTecnica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        chkAsistenciaTecnica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkAsistenciaTecnica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkAsistenciaTecnica.Size = New System.Drawing.Size(135, 24)
        chkAsistenciaTecnica.TabIndex = 1770
        chkAsistenciaTecnica.Tag = ""
        chkAsistenciaTecnica.ToolTipTitle = "Asistencia Técnica"
        '
        'picVerFirma
        '
        picVerFirma.Cursor = System.Windows.Forms.Cursors.Default
        picVerFirma.Location = New System.Drawing.Point(1588, 40)
        picVerFirma.Name = "picVerFirma"
        picVerFirma.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        picVerFirma.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        picVerFirma.Properties.ShowMenu = False
        picVerFirma.Properties.ShowScrollBars = True
        picVerFirma.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        picVerFirma.Size = New System.Drawing.Size(132, 79)
        picVerFirma.TabIndex = 1828
        picVerFirma.Tag = ""
        picVerFirma.Visible = False
        '
        'txtAño
        '
        txtAño.EditValue = "2024"
        txtAño.EnterMoveNextControl = True
        txtAño.Location = New System.Drawing.Point(520, 51)
        txtAño.Name = "txtAño"
        txtAño.Properties.AccessibleName = "Entero"
        txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtAño.Properties.Appearance.Options.UseFont = True
        txtAño.Properties.Appearance.Options.UseTextOptions = True
        txtAño.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtAño.Properties.AutoHeight = False
        txtAño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtAño.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtAño.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        txtAño.Properties.MaskSettings.Set("mask", "d")
        txtAño.Properties.NullText = "0"
        txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtAño.Properties.UseReadOnlyAppearance = False
        txtAño.Size = New System.Drawing.Size(39, 36)
        txtAño.TabIndex = 1817
        txtAño.Tag = ""
        txtAño.ToolTipTitle = "Año del Documento"
        '
        'chkImpreso
        '
        chkImpreso.Enabled = False
        chkImpreso.Location = New System.Drawing.Point(1359, 35)
        chkImpreso.Name = "chkImpreso"
        chkImpreso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkImpreso.Properties.Appearance.Options.UseFont = True
        chkImpreso.Properties.Appearance.Options.UseTextOptions = True
        chkImpreso.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkImpreso.Properties.AutoHeight = False
        chkImpreso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkImpreso.Properties.Caption = "Documento Impreso"
        chkImpreso.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        chkImpreso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkImpreso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkImpreso.Properties.ReadOnly = True
        chkImpreso.Size = New System.Drawing.Size(135, 24)
        chkImpreso.TabIndex = 1139
        chkImpreso.Tag = ""
        chkImpreso.ToolTipTitle = "Documento Impreso"
        chkImpreso.Visible = False
        '
        'txtDiasValidez
        '
        txtDiasValidez.EditValue = "0"
        txtDiasValidez.Location = New System.Drawing.Point(170, 125)
        txtDiasValidez.Name = "txtDiasValidez"
        txtDiasValidez.Properties.AccessibleName = "Entero"
        txtDiasValidez.Properties.AdvancedModeOptions.Label = "Días Validez:"
        txtDiasValidez.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDiasValidez.Properties.Appearance.Options.UseFont = True
        txtDiasValidez.Properties.Appearance.Options.UseTextOptions = True
        txtDiasValidez.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        txtDiasValidez.Properties.AutoHeight = False
        txtDiasValidez.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDiasValidez.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDiasValidez.Size = New System.Drawing.Size(84, 36)
        txtDiasValidez.TabIndex = 1806
        txtDiasValidez.Tag = ""
        txtDiasValidez.ToolTipTitle = "Días de Validez"
        '
        'slueSerie
        '
        slueSerie.EditValue = ""
        slueSerie.Location = New System.Drawing.Point(456, 51)
        slueSerie.Name = "slueSerie"
        slueSerie.Properties.AccessibleName = "TEXTO"
        slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        slueSerie.Properties.Appearance.Options.UseFont = True
        slueSerie.Properties.AutoHeight = False
        slueSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueSerie.Properties.NullText = ""
        slueSerie.Properties.PopupView = slueViewSerie
        slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        slueSerie.Size = New System.Drawing.Size(63, 36)
        slueSerie.TabIndex = 1820
        slueSerie.Tag = ""
        slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueViewSerie.Name = "slueViewSerie"
        slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'memNotasInfo
        '
        memNotasInfo.Location = New System.Drawing.Point(456, 88)
        memNotasInfo.Name = "memNotasInfo"
        memNotasInfo.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memNotasInfo.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        memNotasInfo.Properties.AdvancedModeOptions.Label = "Información:"
        memNotasInfo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        memNotasInfo.Properties.Appearance.Options.UseFont = True
        memNotasInfo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        memNotasInfo.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        memNotasInfo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        memNotasInfo.Size = New System.Drawing.Size(357, 73)
        memNotasInfo.TabIndex = 1144
        memNotasInfo.Tag = ""
        memNotasInfo.ToolTipTitle = "Información"
        '
        'dtFechaDevol
        '
        dtFechaDevol.EditValue = ""
        dtFechaDevol.EnterMoveNextControl = True
        dtFechaDevol.Location = New System.Drawing.Point(271, 51)
        dtFechaDevol.Name = "dtFechaDevol"
        dtFechaDevol.Properties.AdvancedModeOptions.Label = "Fin:"
        dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dtFechaDevol.Properties.Appearance.Options.UseFont = True
        dtFechaDevol.Properties.AutoHeight = False
        dtFechaDevol.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaDevol.Properties.EditFormat.FormatString = ""
        dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaDevol.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtFechaDevol.Properties.UseReadOnlyAppearance = False
        dtFechaDevol.Size = New System.Drawing.Size(85, 36)
        dtFechaDevol.TabIndex = 1821
        dtFechaDevol.Tag = ""
        dtFechaDevol.ToolTipTitle = "Fecha Fin"
        '
        'chkEnviado
        '
        chkEnviado.Enabled = False
        chkEnviado.Location = New System.Drawing.Point(1359, 11)
        chkEnviado.Name = "chkEnviado"
        chkEnviado.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkEnviado.Properties.Appearance.Options.UseFont = True
        chkEnviado.Properties.Appearance.Options.UseTextOptions = True
        chkEnviado.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkEnviado.Properties.AutoHeight = False
        chkEnviado.Properties.Caption = "Enviado por Email"
        chkEnviado.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch1
        chkEnviado.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkEnviado.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkEnviado.Properties.ReadOnly = True
        chkEnviado.Size = New System.Drawing.Size(135, 24)
        chkEnviado.TabIndex = 1397
        chkEnviado.Tag = ""
        chkEnviado.ToolTipTitle = "Enviado por Email"
        chkEnviado.Visible = False
        '
        'nbInfoPendientes
        '
        nbInfoPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        nbInfoPendientes.Appearance.Options.UseFont = True
        nbInfoPendientes.Appearance.Options.UseTextOptions = True
        nbInfoPendientes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        nbInfoPendientes.ImageOptions.SvgImage = CType(resources.GetObject("nbInfoPendientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        nbInfoPendientes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        nbInfoPendientes.Location = New System.Drawing.Point(819, 121)
        nbInfoPendientes.Name = "nbInfoPendientes"
        nbInfoPendientes.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        nbInfoPendientes.Size = New System.Drawing.Size(135, 39)
        nbInfoPendientes.TabIndex = 2483
        nbInfoPendientes.Text = "Importe Pendiente de Cobro"
        nbInfoPendientes.Visible = False
        '
        'slueEvento
        '
        slueEvento.EditValue = " "
        slueEvento.Location = New System.Drawing.Point(0, 51)
        slueEvento.Name = "slueEvento"
        slueEvento.Properties.AdvancedModeOptions.Label = "Tipo Evento:"
        slueEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueEvento.Properties.Appearance.Options.UseFont = True
        slueEvento.Properties.AutoHeight = False
    End Sub

End Class
