Partial Class frmConfiUsuarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiUsuarios))
        '
        'chkDesglosarDiasFMD
        '
        Me.chkDesglosarDiasFMD.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDesglosarDiasFMD.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkDesglosarDiasFMD.Properties.AutoHeight = False
        Me.chkDesglosarDiasFMD.Properties.Caption = "(3) - Usar Fecha Montaje y Fecha Desmontaje"
        Me.chkDesglosarDiasFMD.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkDesglosarDiasFMD.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkDesglosarDiasFMD.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkDesglosarDiasFMD.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkDesglosarDiasFMD.Size = New System.Drawing.Size(440, 30)
        Me.chkDesglosarDiasFMD.TabIndex = 1758
        Me.chkDesglosarDiasFMD.Tag = ""
        '
        'chkInfoFecFinalPedProv
        '
        Me.chkInfoFecFinalPedProv.Location = New System.Drawing.Point(12, 12)
        Me.chkInfoFecFinalPedProv.Name = "chkInfoFecFinalPedProv"
        Me.chkInfoFecFinalPedProv.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkInfoFecFinalPedProv.Properties.Appearance.Options.UseFont = True
        Me.chkInfoFecFinalPedProv.Properties.Appearance.Options.UseTextOptions = True
        Me.chkInfoFecFinalPedProv.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkInfoFecFinalPedProv.Properties.AutoHeight = False
        Me.chkInfoFecFinalPedProv.Properties.Caption = "(1) - Informar de la Fecha de Devolución en los Pedidos a Proveedores"
        Me.chkInfoFecFinalPedProv.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkInfoFecFinalPedProv.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkInfoFecFinalPedProv.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkInfoFecFinalPedProv.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkInfoFecFinalPedProv.Size = New System.Drawing.Size(440, 30)
        Me.chkInfoFecFinalPedProv.TabIndex = 1766
        Me.chkInfoFecFinalPedProv.Tag = ""
        '
        'chkUsarFechaRecyDev
        '
        Me.chkUsarFechaRecyDev.Location = New System.Drawing.Point(12, 105)
        Me.chkUsarFechaRecyDev.Name = "chkUsarFechaRecyDev"
        Me.chkUsarFechaRecyDev.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUsarFechaRecyDev.Properties.Appearance.Options.UseFont = True
        Me.chkUsarFechaRecyDev.Properties.Appearance.Options.UseTextOptions = True
        Me.chkUsarFechaRecyDev.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkUsarFechaRecyDev.Properties.AutoHeight = False
        Me.chkUsarFechaRecyDev.Properties.Caption = "(4) - Usar Fecha Recogida y Fecha Devolución"
        Me.chkUsarFechaRecyDev.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkUsarFechaRecyDev.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkUsarFechaRecyDev.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkUsarFechaRecyDev.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkUsarFechaRecyDev.Size = New System.Drawing.Size(440, 30)
        Me.chkUsarFechaRecyDev.TabIndex = 1767
        Me.chkUsarFechaRecyDev.Tag = ""
        '
        'chkEntSalMatAlq
        '
        Me.chkEntSalMatAlq.Location = New System.Drawing.Point(12, 162)
        Me.chkEntSalMatAlq.Name = "chkEntSalMatAlq"
        Me.chkEntSalMatAlq.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEntSalMatAlq.Properties.Appearance.Options.UseFont = True
        Me.chkEntSalMatAlq.Properties.AutoHeight = False
        Me.chkEntSalMatAlq.Properties.Caption = "(6) - Cargar el Control de Material Alquilado al Iniciar Sesión"
        Me.chkEntSalMatAlq.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkEntSalMatAlq.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkEntSalMatAlq.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkEntSalMatAlq.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkEntSalMatAlq.Size = New System.Drawing.Size(722, 30)
        Me.chkEntSalMatAlq.TabIndex = 1774
        Me.chkEntSalMatAlq.Tag = ""
        '
        'chkSat
        '
        Me.chkSat.Location = New System.Drawing.Point(12, 12)
        Me.chkSat.Name = "chkSat"
        Me.chkSat.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSat.Properties.Appearance.Options.UseFont = True
        Me.chkSat.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSat.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSat.Properties.AutoHeight = False
        Me.chkSat.Properties.Caption = "(1) - Cargar el S.A.T. al Iniciar Sesión"
        Me.chkSat.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkSat.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkSat.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkSat.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSat.Size = New System.Drawing.Size(722, 30)
        Me.chkSat.TabIndex = 1761
        Me.chkSat.Tag = ""
        '
        'txtClaveBlocSalidasAlma
        '
        Me.txtClaveBlocSalidasAlma.Enabled = False
        Me.txtClaveBlocSalidasAlma.Location = New System.Drawing.Point(419, 112)
        Me.txtClaveBlocSalidasAlma.Name = "txtClaveBlocSalidasAlma"
        Me.txtClaveBlocSalidasAlma.Properties.AdvancedModeOptions.Label = "(19) - Contraseña Desbloqueo del Módulo ""Activar Bloqueo Salidas Almacen"":"
        Me.txtClaveBlocSalidasAlma.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClaveBlocSalidasAlma.Properties.Appearance.Options.UseFont = True
        Me.txtClaveBlocSalidasAlma.Properties.AutoHeight = False
        Me.txtClaveBlocSalidasAlma.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtClaveBlocSalidasAlma.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtClaveBlocSalidasAlma.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtClaveBlocSalidasAlma.Size = New System.Drawing.Size(428, 36)
        Me.txtClaveBlocSalidasAlma.TabIndex = 1843
        Me.txtClaveBlocSalidasAlma.Tag = ""
        Me.txtClaveBlocSalidasAlma.ToolTipTitle = "Contraseña"
        '
        'cmdRutaPDF
        '
        Me.cmdRutaPDF.ImageOptions.SvgImage = CType(resources.GetObject("cmdRutaPDF.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRutaPDF.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRutaPDF.Location = New System.Drawing.Point(1, 80)
        Me.cmdRutaPDF.Name = "cmdRutaPDF"
        Me.cmdRutaPDF.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdRutaPDF.Size = New System.Drawing.Size(24, 36)
        Me.cmdRutaPDF.TabIndex = 1840
        '
        'btnImagenEspera
        '
        Me.btnImagenEspera.ImageOptions.SvgImage = CType(resources.GetObject("btnImagenEspera.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnImagenEspera.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnImagenEspera.Location = New System.Drawing.Point(1, 38)
        Me.btnImagenEspera.Name = "btnImagenEspera"
        Me.btnImagenEspera.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnImagenEspera.Size = New System.Drawing.Size(24, 36)
        Me.btnImagenEspera.TabIndex = 1839
        '
        'txtFuenteSize
        '
        Me.txtFuenteSize.EditValue = "8"
        Me.txtFuenteSize.Location = New System.Drawing.Point(350, 112)
        Me.txtFuenteSize.Name = "txtFuenteSize"
        Me.txtFuenteSize.Properties.AccessibleName = "Entero"
        Me.txtFuenteSize.Properties.AdvancedModeOptions.Label = "Tamaño:"
        Me.txtFuenteSize.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFuenteSize.Properties.Appearance.Options.UseFont = True
        Me.txtFuenteSize.Properties.AutoHeight = False
        Me.txtFuenteSize.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtFuenteSize.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFuenteSize.Size = New System.Drawing.Size(68, 36)
        Me.txtFuenteSize.TabIndex = 1771
        Me.txtFuenteSize.Tag = ""
        '
        'feFuente
        '
        Me.feFuente.EditValue = "Tahoma"
        Me.feFuente.Location = New System.Drawing.Point(1, 112)
        Me.feFuente.Name = "feFuente"
        Me.feFuente.Properties.AdvancedModeOptions.Label = "(14) - Fuente para las Rejillas:"
        Me.feFuente.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.feFuente.Properties.Appearance.Options.UseFont = True
        Me.feFuente.Properties.AutoHeight = False
        Me.feFuente.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.feFuente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.feFuente.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.feFuente.Size = New System.Drawing.Size(348, 36)
        Me.feFuente.TabIndex = 1770
        '
        'slueSerieVentas
        '
        Me.slueSerieVentas.EditValue = ""
        Me.slueSerieVentas.Location = New System.Drawing.Point(419, 75)
        Me.slueSerieVentas.Name = "slueSerieVentas"
        Me.slueSerieVentas.Properties.AccessibleName = "TEXTO"
        Me.slueSerieVentas.Properties.AdvancedModeOptions.Label = "(18) - Serie para los Documentos de Clientes y Proveedores:"
        Me.slueSerieVentas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerieVentas.Properties.Appearance.Options.UseFont = True
        Me.slueSerieVentas.Properties.AutoHeight = False
        Me.slueSerieVentas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerieVentas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerieVentas.Properties.NullText = ""
        Me.slueSerieVentas.Properties.PopupView = Me.slueViewSerie
        Me.slueSerieVentas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerieVentas.Size = New System.Drawing.Size(428, 36)
        Me.slueSerieVentas.TabIndex = 1750
        Me.slueSerieVentas.Tag = ""
        Me.slueSerieVentas.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'TabPermisos
        '
        Me.TabPermisos.Caption = " Permisos"
        Me.TabPermisos.Controls.Add(Me.PanelOpciones)
        Me.TabPermisos.ImageOptions.SvgImage = CType(resources.GetObject("TabPermisos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabPermisos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabPermisos.Name = "TabPermisos"
        Me.TabPermisos.Size = New System.Drawing.Size(877, 589)
        '
        'PanelOpciones
        '
        Me.PanelOpciones.AccessibleName = "COLORSKIN"
        Me.PanelOpciones.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelOpciones.Controls.Add(Me.cmdGruposUsuarios)
        Me.PanelOpciones.Controls.Add(Me.slueGrupoUsuarios)
        Me.PanelOpciones.Controls.Add(Me.chkNoDevolTotal)
        Me.PanelOpciones.Controls.Add(Me.chkCalGralOperariosEvento)
        Me.PanelOpciones.Controls.Add(Me.chkNoVerPrecios)
        Me.PanelOpciones.Controls.Add(Me.chkCalGralPagos)
        Me.PanelOpciones.Controls.Add(Me.chkNoElimDocNiDetal)
        Me.PanelOpciones.Controls.Add(Me.chkCalGralCobros)
        Me.PanelOpciones.Controls.Add(Me.chkIgualarPed)
        Me.PanelOpciones.Controls.Add(Me.chkGoogleDrive)
        Me.PanelOpciones.Controls.Add(Me.chkCalGralCitas)
        Me.PanelOpciones.Controls.Add(Me.chkNoAltasFacturas)
        Me.PanelOpciones.Controls.Add(Me.chkMostrarPreciosHR)
        Me.PanelOpciones.Controls.Add(Me.chkEmimRefPendSalir)
        Me.PanelOpciones.Controls.Add(Me.chkCopiarEan)
        Me.PanelOpciones.Controls.Add(Me.chkAccesoEstraFinan)
        Me.PanelOpciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelOpciones.Enabled = False
        Me.PanelOpciones.Location = New System.Drawing.Point(0, 0)
        Me.PanelOpciones.Name = "PanelOpciones"
        Me.PanelOpciones.Size = New System.Drawing.Size(877, 589)
        Me.PanelOpciones.TabIndex = 1845
        '
        'cmdGruposUsuarios
        '
        Me.cmdGruposUsuarios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGruposUsuarios.Appearance.Options.UseFont = True
        Me.cmdGruposUsuarios.Appearance.Options.UseTextOptions = True
        Me.cmdGruposUsuarios.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdGruposUsuarios.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdGruposUsuarios.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGruposUsuarios.AppearanceHovered.Options.UseFont = True
        Me.cmdGruposUsuarios.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGruposUsuarios.AppearancePressed.Options.UseFont = True
        Me.cmdGruposUsuarios.ImageOptions.SvgImage = CType(resources.GetObject("cmdGruposUsuarios.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGruposUsuarios.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdGruposUsuarios.Location = New System.Drawing.Point(344, 438)
        Me.cmdGruposUsuarios.Name = "cmdGruposUsuarios"
        Me.cmdGruposUsuarios.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdGruposUsuarios.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdGruposUsuarios.Size = New System.Drawing.Size(126, 36)
        Me.cmdGruposUsuarios.TabIndex = 1805
        Me.cmdGruposUsuarios.Tag = "Admin"
        Me.cmdGruposUsuarios.Text = "Grupos Usuarios"
        '
        'slueGrupoUsuarios
        '
        Me.slueGrupoUsuarios.EditValue = ""
        Me.slueGrupoUsuarios.Location = New System.Drawing.Point(12, 438)
        Me.slueGrupoUsuarios.Name = "slueGrupoUsuarios"
        Me.slueGrupoUsuarios.Properties.AccessibleName = "TEXTO"
        Me.slueGrupoUsuarios.Properties.AdvancedModeOptions.Label = "(15) - Grupo Usuarios / Comerciales"
        Me.slueGrupoUsuarios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueGrupoUsuarios.Properties.Appearance.Options.UseFont = True
        Me.slueGrupoUsuarios.Properties.AutoHeight = False
        Me.slueGrupoUsuarios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueGrupoUsuarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueGrupoUsuarios.Properties.NullText = ""
        Me.slueGrupoUsuarios.Properties.PopupView = Me.slueGrupoUsuariosView
        Me.slueGrupoUsuarios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueGrupoUsuarios.Size = New System.Drawing.Size(331, 36)
        Me.slueGrupoUsuarios.TabIndex = 1804
        Me.slueGrupoUsuarios.Tag = "Admin"
        Me.slueGrupoUsuarios.ToolTipTitle = "Serie del Documento"
        '
        'slueGrupoUsuariosView
        '
        Me.slueGrupoUsuariosView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGrupoUsuariosView.Name = "slueGrupoUsuariosView"
        Me.slueGrupoUsuariosView.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueGrupoUsuariosView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGrupoUsuariosView.OptionsView.ShowGroupPanel = False
        '
        'chkNoDevolTotal
        '
        Me.chkNoDevolTotal.Location = New System.Drawing.Point(12, 12)
        Me.chkNoDevolTotal.Name = "chkNoDevolTotal"
        Me.chkNoDevolTotal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoDevolTotal.Properties.Appearance.Options.UseFont = True
        Me.chkNoDevolTotal.Properties.AutoHeight = False
        Me.chkNoDevolTotal.Properties.Caption = "(1) No Permitir la Devolución Total de un Servicio de Alquiler de una sola Vez. Ta" & "mpoco se Permiten Devoluciones Masivas"
        Me.chkNoDevolTotal.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkNoDevolTotal.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkNoDevolTotal.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoDevolTotal.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoDevolTotal.Size = New System.Drawing.Size(722, 30)
        Me.chkNoDevolTotal.TabIndex = 1619
        Me.chkNoDevolTotal.Tag = "Admin"
        '
        'chkCalGralOperariosEvento
        '
        Me.chkCalGralOperariosEvento.Location = New System.Drawing.Point(12, 342)
        Me.chkCalGralOperariosEvento.Name = "chkCalGralOperariosEvento"
        Me.chkCalGralOperariosEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalGralOperariosEvento.Properties.Appearance.Options.UseFont = True
        Me.chkCalGralOperariosEvento.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCalGralOperariosEvento.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkCalGralOperariosEvento.Properties.AutoHeight = False
        Me.chkCalGralOperariosEvento.Properties.Caption = "(12) - Acceso a OPERARIOS EVENTOS en el Calendario General"
        Me.chkCalGralOperariosEvento.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkCalGralOperariosEvento.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkCalGralOperariosEvento.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkCalGralOperariosEvento.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCalGralOperariosEvento.Size = New System.Drawing.Size(722, 30)
        Me.chkCalGralOperariosEvento.TabIndex = 1802
        Me.chkCalGralOperariosEvento.Tag = "Admin"
        '
        'chkNoVerPrecios
        '
        Me.chkNoVerPrecios.Location = New System.Drawing.Point(12, 42)
        Me.chkNoVerPrecios.Name = "chkNoVerPrecios"
        Me.chkNoVerPrecios.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoVerPrecios.Properties.Appearance.Options.UseFont = True
        Me.chkNoVerPrecios.Properties.AutoHeight = False
        Me.chkNoVerPrecios.Properties.Caption = "(2) - No Visualizar Precios, Descuentos, Importes, Totales,... en Todos los Docum" & "entos. Sin Acceso a Documentos Adjuntos"
        Me.chkNoVerPrecios.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkNoVerPrecios.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkNoVerPrecios.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoVerPrecios.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoVerPrecios.Size = New System.Drawing.Size(722, 30)
        Me.chkNoVerPrecios.TabIndex = 1620
        Me.chkNoVerPrecios.Tag = "Admin"
        '
        'chkCalGralPagos
        '
        Me.chkCalGralPagos.Location = New System.Drawing.Point(12, 312)
        Me.chkCalGralPagos.Name = "chkCalGralPagos"
        Me.chkCalGralPagos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalGralPagos.Properties.Appearance.Options.UseFont = True
        Me.chkCalGralPagos.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCalGralPagos.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkCalGralPagos.Properties.AutoHeight = False
        Me.chkCalGralPagos.Properties.Caption = "(11) - Acceso a PAGOS PENDIENTES en el Calendario General"
        Me.chkCalGralPagos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkCalGralPagos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkCalGralPagos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkCalGralPagos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCalGralPagos.Size = New System.Drawing.Size(722, 30)
        Me.chkCalGralPagos.TabIndex = 1801
        Me.chkCalGralPagos.Tag = "Admin"
        '
        'chkNoElimDocNiDetal
        '
        Me.chkNoElimDocNiDetal.Location = New System.Drawing.Point(12, 72)
        Me.chkNoElimDocNiDetal.Name = "chkNoElimDocNiDetal"
        Me.chkNoElimDocNiDetal.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoElimDocNiDetal.Properties.Appearance.Options.UseFont = True
        Me.chkNoElimDocNiDetal.Properties.Appearance.Options.UseTextOptions = True
        Me.chkNoElimDocNiDetal.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkNoElimDocNiDetal.Properties.AutoHeight = False
        Me.chkNoElimDocNiDetal.Properties.Caption = "(3) - No Permitir Eliminar los Documentos de Ventas, ni las Líneas de Detalles"
        Me.chkNoElimDocNiDetal.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkNoElimDocNiDetal.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkNoElimDocNiDetal.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoElimDocNiDetal.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoElimDocNiDetal.Size = New System.Drawing.Size(722, 30)
        Me.chkNoElimDocNiDetal.TabIndex = 1621
        Me.chkNoElimDocNiDetal.Tag = "Admin"
        '
        'chkCalGralCobros
        '
        Me.chkCalGralCobros.Location = New System.Drawing.Point(12, 282)
        Me.chkCalGralCobros.Name = "chkCalGralCobros"
        Me.chkCalGralCobros.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalGralCobros.Properties.Appearance.Options.UseFont = True
        Me.chkCalGralCobros.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCalGralCobros.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkCalGralCobros.Properties.AutoHeight = False
        Me.chkCalGralCobros.Properties.Caption = "(10) - Acceso a COBROS PENDIENTES en el Calendario General"
        Me.chkCalGralCobros.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkCalGralCobros.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkCalGralCobros.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkCalGralCobros.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCalGralCobros.Size = New System.Drawing.Size(722, 30)
        Me.chkCalGralCobros.TabIndex = 1800
        Me.chkCalGralCobros.Tag = "Admin"
        '
        'chkIgualarPed
        '
        Me.chkIgualarPed.Location = New System.Drawing.Point(12, 402)
        Me.chkIgualarPed.Name = "chkIgualarPed"
        Me.chkIgualarPed.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkIgualarPed.Properties.Appearance.Options.UseFont = True
        Me.chkIgualarPed.Properties.AutoHeight = False
        Me.chkIgualarPed.Properties.Caption = "(14) - Igualar el/los Presupuestos Vinculados al Pedido al Realizar Modificacione" &
    "s sobre el mismo"
        Me.chkIgualarPed.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkIgualarPed.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkIgualarPed.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkIgualarPed.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkIgualarPed.Size = New System.Drawing.Size(722, 30)
        Me.chkIgualarPed.TabIndex = 1634
        Me.chkIgualarPed.Tag = "Admin"
        '
        'chkGoogleDrive
        '
        Me.chkGoogleDrive.Location = New System.Drawing.Point(12, 102)
        Me.chkGoogleDrive.Name = "chkGoogleDrive"
        Me.chkGoogleDrive.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGoogleDrive.Properties.Appearance.Options.UseFont = True
        Me.chkGoogleDrive.Properties.Appearance.Options.UseTextOptions = True
        Me.chkGoogleDrive.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkGoogleDrive.Properties.AutoHeight = False
        Me.chkGoogleDrive.Properties.Caption = "(4) - Utilizar Conexión al Google Drive"
        Me.chkGoogleDrive.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkGoogleDrive.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkGoogleDrive.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkGoogleDrive.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkGoogleDrive.Size = New System.Drawing.Size(722, 30)
        Me.chkGoogleDrive.TabIndex = 1727
        Me.chkGoogleDrive.Tag = "Admin"
        '
        'chkCalGralCitas
        '
        Me.chkCalGralCitas.Location = New System.Drawing.Point(12, 252)
        Me.chkCalGralCitas.Name = "chkCalGralCitas"
        Me.chkCalGralCitas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalGralCitas.Properties.Appearance.Options.UseFont = True
        Me.chkCalGralCitas.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCalGralCitas.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkCalGralCitas.Properties.AutoHeight = False
        Me.chkCalGralCitas.Properties.Caption = "(9) - Acceso a CITAS en el Calendario General"
        Me.chkCalGralCitas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkCalGralCitas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkCalGralCitas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkCalGralCitas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCalGralCitas.Size = New System.Drawing.Size(722, 30)
        Me.chkCalGralCitas.TabIndex = 1799
        Me.chkCalGralCitas.Tag = "Admin"
        '
        'chkNoAltasFacturas
        '
        Me.chkNoAltasFacturas.Location = New System.Drawing.Point(12, 372)
        Me.chkNoAltasFacturas.Name = "chkNoAltasFacturas"
        Me.chkNoAltasFacturas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkNoAltasFacturas.Properties.Appearance.Options.UseFont = True
        Me.chkNoAltasFacturas.Properties.Appearance.Options.UseTextOptions = True
        Me.chkNoAltasFacturas.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkNoAltasFacturas.Properties.AutoHeight = False
        Me.chkNoAltasFacturas.Properties.Caption = "(13) - No Permitir Crear Facturas"
        Me.chkNoAltasFacturas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkNoAltasFacturas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkNoAltasFacturas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoAltasFacturas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoAltasFacturas.Size = New System.Drawing.Size(722, 30)
        Me.chkNoAltasFacturas.TabIndex = 1665
        Me.chkNoAltasFacturas.Tag = "Admin"
        '
        'chkMostrarPreciosHR
        '
        Me.chkMostrarPreciosHR.Location = New System.Drawing.Point(12, 222)
        Me.chkMostrarPreciosHR.Name = "chkMostrarPreciosHR"
        Me.chkMostrarPreciosHR.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMostrarPreciosHR.Properties.Appearance.Options.UseFont = True
        Me.chkMostrarPreciosHR.Properties.Appearance.Options.UseTextOptions = True
        Me.chkMostrarPreciosHR.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkMostrarPreciosHR.Properties.AutoHeight = False
        Me.chkMostrarPreciosHR.Properties.Caption = "(8) - Mostrar Precios de Operarios en Hojas de Rutas"
        Me.chkMostrarPreciosHR.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkMostrarPreciosHR.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkMostrarPreciosHR.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkMostrarPreciosHR.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkMostrarPreciosHR.Size = New System.Drawing.Size(722, 30)
        Me.chkMostrarPreciosHR.TabIndex = 1798
        Me.chkMostrarPreciosHR.Tag = "Admin"
        '
        'chkEmimRefPendSalir
        '
        Me.chkEmimRefPendSalir.Location = New System.Drawing.Point(12, 132)
        Me.chkEmimRefPendSalir.Name = "chkEmimRefPendSalir"
        Me.chkEmimRefPendSalir.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmimRefPendSalir.Properties.Appearance.Options.UseFont = True
        Me.chkEmimRefPendSalir.Properties.Appearance.Options.UseTextOptions = True
        Me.chkEmimRefPendSalir.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkEmimRefPendSalir.Properties.AutoHeight = False
        Me.chkEmimRefPendSalir.Properties.Caption = "(5) - Preguntar si se Eliminan las Referencias Pendientes de Salir en ""Salidas de M" &
    "aterial"" mediante Códigos de Barras"
        Me.chkEmimRefPendSalir.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkEmimRefPendSalir.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkEmimRefPendSalir.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkEmimRefPendSalir.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkEmimRefPendSalir.Size = New System.Drawing.Size(722, 30)
        Me.chkEmimRefPendSalir.TabIndex = 1762
        Me.chkEmimRefPendSalir.Tag = "Admin"
        '
        'chkCopiarEan
        '
        Me.chkCopiarEan.Location = New System.Drawing.Point(12, 192)
        Me.chkCopiarEan.Name = "chkCopiarEan"
        Me.chkCopiarEan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCopiarEan.Properties.Appearance.Options.UseFont = True
        Me.chkCopiarEan.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCopiarEan.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkCopiarEan.Properties.AutoHeight = False
        Me.chkCopiarEan.Properties.Caption = "(7) - Copiar Código de Barras en la Casilla de Entrada del Lector en la Devolució" &
    "n de Material al Seleccionar el Registro de la Rejilla"
        Me.chkCopiarEan.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkCopiarEan.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkCopiarEan.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkCopiarEan.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCopiarEan.Size = New System.Drawing.Size(722, 30)
        Me.chkCopiarEan.TabIndex = 1797
        Me.chkCopiarEan.Tag = "Admin"
        '
        'chkAccesoEstraFinan
        '
        Me.chkAccesoEstraFinan.Location = New System.Drawing.Point(12, 162)
        Me.chkAccesoEstraFinan.Name = "chkAccesoEstraFinan"
        Me.chkAccesoEstraFinan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccesoEstraFinan.Properties.Appearance.Options.UseFont = True
        Me.chkAccesoEstraFinan.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAccesoEstraFinan.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAccesoEstraFinan.Properties.AutoHeight = False
        Me.chkAccesoEstraFinan.Properties.Caption = "(6) - Permitir el Acceso a Estrategia Financiera"
        Me.chkAccesoEstraFinan.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkAccesoEstraFinan.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkAccesoEstraFinan.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkAccesoEstraFinan.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkAccesoEstraFinan.Size = New System.Drawing.Size(722, 30)
        Me.chkAccesoEstraFinan.TabIndex = 1796
        Me.chkAccesoEstraFinan.Tag = "Admin"
        '
        'chkEventosActivos
        '
        Me.chkEventosActivos.Location = New System.Drawing.Point(12, 42)
        Me.chkEventosActivos.Name = "chkEventosActivos"
        Me.chkEventosActivos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEventosActivos.Properties.Appearance.Options.UseFont = True
        Me.chkEventosActivos.Properties.AutoHeight = False
        Me.chkEventosActivos.Properties.Caption = "(2) - Cargar el Control de Eventos al Iniciar Sesión"
        Me.chkEventosActivos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggleSwitch
        Me.chkEventosActivos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkEventosActivos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkEventosActivos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkEventosActivos.Size = New System.Drawing.Size(722, 30)
        Me.chkEventosActivos.TabIndex = 1760
        Me.chkEventosActivos.Tag = ""
        '
        'cboFormaPagoCli
        '
        Me.cboFormaPagoCli.EditValue = ""
        Me.cboFormaPagoCli.EnterMoveNextControl = True
        Me.cboFormaPagoCli.Location = New System.Drawing.Point(588, 38)
        Me.cboFormaPagoCli.Name = "cboFormaPagoCli"
        Me.cboFormaPagoCli.Properties.AdvancedModeOptions.Label = "(16) - Clientes:"
        Me.cboFormaPagoCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFormaPagoCli.Properties.Appearance.Options.UseFont = True
        Me.cboFormaPagoCli.Properties.AutoHeight = False
        Me.cboFormaPagoCli.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboFormaPagoCli.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFormaPagoCli.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboFormaPagoCli.Size = New System.Drawing.Size(120, 36)
        Me.cboFormaPagoCli.TabIndex = 1714
        Me.cboFormaPagoCli.Tag = ""
        '
        'cboOrdenDoc
        '
        Me.cboOrdenDoc.EditValue = ""
        Me.cboOrdenDoc.EnterMoveNextControl = True
        Me.cboOrdenDoc.Location = New System.Drawing.Point(1, 1)
        Me.cboOrdenDoc.Name = "cboOrdenDoc"
        Me.cboOrdenDoc.Properties.AdvancedModeOptions.Label = "(11) - Orden por Defecto de los Documentos en las Rejillas de Búsquedas:"
        Me.cboOrdenDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOrdenDoc.Properties.Appearance.Options.UseFont = True
        Me.cboOrdenDoc.Properties.AutoHeight = False
        Me.cboOrdenDoc.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboOrdenDoc.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboOrdenDoc.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboOrdenDoc.Size = New System.Drawing.Size(417, 36)
        Me.cboOrdenDoc.TabIndex = 1707
        Me.cboOrdenDoc.Tag = ""
        '
        'txtRutaImagenEspera
        '
        Me.txtRutaImagenEspera.Location = New System.Drawing.Point(26, 38)
        Me.txtRutaImagenEspera.Name = "txtRutaImagenEspera"
        Me.txtRutaImagenEspera.Properties.AdvancedModeOptions.Label = "(12) - Ruta para la imagen que se mostrará en la espera de Procesos:"
        Me.txtRutaImagenEspera.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaImagenEspera.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtRutaImagenEspera.Properties.Appearance.Options.UseFont = True
        Me.txtRutaImagenEspera.Properties.Appearance.Options.UseForeColor = True
        Me.txtRutaImagenEspera.Properties.AutoHeight = False
        Me.txtRutaImagenEspera.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRutaImagenEspera.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRutaImagenEspera.Size = New System.Drawing.Size(392, 36)
        Me.txtRutaImagenEspera.TabIndex = 1713
        '
        'txtRutaPDF
        '
        Me.txtRutaPDF.Location = New System.Drawing.Point(26, 75)
        Me.txtRutaPDF.Name = "txtRutaPDF"
        Me.txtRutaPDF.Properties.AdvancedModeOptions.Label = "(13) - Ruta Temporal para los Archivos que genera la Aplicación:"
        Me.txtRutaPDF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRutaPDF.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txtRutaPDF.Properties.Appearance.Options.UseFont = True
        Me.txtRutaPDF.Properties.Appearance.Options.UseForeColor = True
        Me.txtRutaPDF.Properties.AutoHeight = False
        Me.txtRutaPDF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRutaPDF.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRutaPDF.Size = New System.Drawing.Size(392, 36)
        Me.txtRutaPDF.TabIndex = 1706
        '
        'txtCdCaja
        '
        Me.txtCdCaja.EditValue = "0"
        Me.txtCdCaja.Location = New System.Drawing.Point(419, 1)
        Me.txtCdCaja.Name = "txtCdCaja"
        Me.txtCdCaja.Properties.AccessibleName = "Entero"
        Me.txtCdCaja.Properties.AdvancedModeOptions.Label = "(15) - Código de la Caja de Cobros y Pagos Predeterminada"
        Me.txtCdCaja.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCdCaja.Properties.Appearance.Options.UseFont = True
    End Sub
End Class
