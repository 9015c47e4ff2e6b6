Partial Class frmCRM
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        Me.slueVehiculo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueVehiculo.Size = New System.Drawing.Size(149, 36)
        Me.slueVehiculo.TabIndex = 2418
        Me.slueVehiculoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueVehiculoView.Name = "slueVehiculoView"
        Me.slueVehiculoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueVehiculoView.OptionsView.ShowGroupPanel = False
        Me.txtConceptoTransporte.EditValue = ""
        Me.txtConceptoTransporte.EnterMoveNextControl = True
        Me.txtConceptoTransporte.Location = New System.Drawing.Point(150, 0)
        Me.txtConceptoTransporte.Name = "txtConceptoTransporte"
        Me.txtConceptoTransporte.Properties.AdvancedModeOptions.Label = "Concepto:"
        Me.txtConceptoTransporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConceptoTransporte.Properties.Appearance.Options.UseFont = True
        Me.txtConceptoTransporte.Properties.AutoHeight = False
        Me.txtConceptoTransporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtConceptoTransporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtConceptoTransporte.Size = New System.Drawing.Size(364, 36)
        Me.txtConceptoTransporte.TabIndex = 2419
        Me.txtConceptoTransporte.Tag = ""
        Me.teHoraIniEntrega.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.teHoraIniEntrega.Location = New System.Drawing.Point(515, 0)
        Me.teHoraIniEntrega.Name = "teHoraIniEntrega"
        Me.teHoraIniEntrega.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.teHoraIniEntrega.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.teHoraIniEntrega.Properties.Appearance.Options.UseFont = True
        Me.teHoraIniEntrega.Properties.AutoHeight = False
        Me.teHoraIniEntrega.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.teHoraIniEntrega.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.teHoraIniEntrega.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.teHoraIniEntrega.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.teHoraIniEntrega.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.teHoraIniEntrega.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.teHoraIniEntrega.Size = New System.Drawing.Size(66, 36)
        Me.teHoraIniEntrega.TabIndex = 2420
        Me.grdVehiculos.Location = New System.Drawing.Point(0, 37)
        Me.grdVehiculos.MainView = Me.grdVehiculosView
        Me.grdVehiculos.Name = "grdVehiculos"
        Me.grdVehiculos.Size = New System.Drawing.Size(1262, 451)
        Me.grdVehiculos.TabIndex = 2424
        Me.grdVehiculos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdVehiculosView})
        Me.grdVehiculosView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdVehiculosBand})
        Me.grdVehiculosView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdVehiculosView.GridControl = Me.grdVehiculos
        Me.grdVehiculosView.Name = "grdVehiculosView"
        Me.grdVehiculosView.OptionsBehavior.Editable = False
        Me.grdVehiculosView.OptionsFind.FindDelay = 100
        Me.grdVehiculosView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdVehiculosView.OptionsSelection.MultiSelect = True
        Me.grdVehiculosView.OptionsView.ShowGroupPanel = False
        'grdVehiculosBand
        Me.grdVehiculosBand.Name = "grdVehiculosBand"
        Me.grdVehiculosBand.VisibleIndex = 0
        Me.grdVehiculosBand.Width = 75
        'cmdAceptaVehiculo
        Me.cmdAceptaVehiculo.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptaVehiculo.Appearance.Options.UseFont = True
        Me.cmdAceptaVehiculo.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptaVehiculo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptaVehiculo.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptaVehiculo.Location = New System.Drawing.Point(1184, 0)
        Me.cmdAceptaVehiculo.Name = "cmdAceptaVehiculo"
        Me.cmdAceptaVehiculo.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptaVehiculo.Size = New System.Drawing.Size(78, 36)
        Me.cmdAceptaVehiculo.TabIndex = 2423
        Me.cmdAceptaVehiculo.Text = "Aceptar"
        'txtNotas
        Me.txtNotas.EditValue = ""
        Me.txtNotas.EnterMoveNextControl = True
        Me.txtNotas.Location = New System.Drawing.Point(672, 0)
        Me.txtNotas.Name = "txtNotas"
        Me.txtNotas.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.txtNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotas.Properties.Appearance.Options.UseFont = True
        Me.txtNotas.Properties.AutoHeight = False
        Me.txtNotas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNotas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotas.Size = New System.Drawing.Size(511, 36)
        Me.txtNotas.TabIndex = 2422
        Me.txtNotas.Tag = ""
        'memObservacionesTransporte
        Me.memObservacionesTransporte.Location = New System.Drawing.Point(0, 489)
        Me.memObservacionesTransporte.Name = "memObservacionesTransporte"
        Me.memObservacionesTransporte.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservacionesTransporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservacionesTransporte.Properties.Appearance.Options.UseFont = True
        Me.memObservacionesTransporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservacionesTransporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservacionesTransporte.Size = New System.Drawing.Size(1262, 111)
        Me.memObservacionesTransporte.TabIndex = 2425
        Me.memObservacionesTransporte.ToolTipTitle = "Observaciones Horarios"
        'txtImporteVehiculo
        Me.txtImporteVehiculo.EditValue = 0
        Me.txtImporteVehiculo.EnterMoveNextControl = True
        Me.txtImporteVehiculo.Location = New System.Drawing.Point(582, 0)
        Me.txtImporteVehiculo.Name = "txtImporteVehiculo"
        Me.txtImporteVehiculo.Properties.AccessibleName = "Precio"
        Me.txtImporteVehiculo.Properties.AdvancedModeOptions.Label = "Importe:"
        Me.txtImporteVehiculo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImporteVehiculo.Properties.Appearance.Options.UseFont = True
        Me.txtImporteVehiculo.Properties.Appearance.Options.UseTextOptions = True
        Me.txtImporteVehiculo.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtImporteVehiculo.Properties.AutoHeight = False
        Me.txtImporteVehiculo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtImporteVehiculo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImporteVehiculo.Properties.NullText = "0"
        Me.txtImporteVehiculo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtImporteVehiculo.Size = New System.Drawing.Size(89, 36)
        Me.txtImporteVehiculo.TabIndex = 2421
        Me.txtImporteVehiculo.Tag = ""
        Me.txtImporteVehiculo.Visible = False
        'NavigationPage8
        Me.NavigationPage8.Caption = "NavigationPage8"
        Me.NavigationPage8.Controls.Add(Me.PanelEmpresasExt)
        Me.NavigationPage8.Name = "NavigationPage8"
        Me.NavigationPage8.Size = New System.Drawing.Size(1262, 598)
        'PanelEmpresasExt
        Me.PanelEmpresasExt.AccessibleName = ""
        Me.PanelEmpresasExt.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEmpresasExt.Controls.Add(Me.memCitacionEmpresas)
        Me.PanelEmpresasExt.Controls.Add(Me.txtEmpresaExterna)
        Me.PanelEmpresasExt.Controls.Add(Me.txtNotasExterna)
        Me.PanelEmpresasExt.Controls.Add(Me.txtContactoExterna)
        Me.PanelEmpresasExt.Controls.Add(Me.txtTelExterna)
        Me.PanelEmpresasExt.Controls.Add(Me.cmdAceptarEmpresaExt)
        Me.PanelEmpresasExt.Controls.Add(Me.grdEmpresasExt)
        Me.PanelEmpresasExt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEmpresasExt.Location = New System.Drawing.Point(0, 0)
        Me.PanelEmpresasExt.Name = "PanelEmpresasExt"
        Me.PanelEmpresasExt.Size = New System.Drawing.Size(1262, 598)
        Me.PanelEmpresasExt.TabIndex = 2471
        'memCitacionEmpresas
        Me.memCitacionEmpresas.Location = New System.Drawing.Point(0, 489)
        Me.memCitacionEmpresas.Name = "memCitacionEmpresas"
        Me.memCitacionEmpresas.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memCitacionEmpresas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memCitacionEmpresas.Properties.Appearance.Options.UseFont = True
        Me.memCitacionEmpresas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memCitacionEmpresas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memCitacionEmpresas.Size = New System.Drawing.Size(1262, 111)
        Me.memCitacionEmpresas.TabIndex = 2449
        Me.memCitacionEmpresas.ToolTipTitle = "Observaciones"
        'txtEmpresaExterna
        Me.txtEmpresaExterna.EditValue = ""
        Me.txtEmpresaExterna.EnterMoveNextControl = True
        Me.txtEmpresaExterna.Location = New System.Drawing.Point(0, 0)
        Me.txtEmpresaExterna.Name = "txtEmpresaExterna"
        Me.txtEmpresaExterna.Properties.AdvancedModeOptions.Label = "Empresa:"
        Me.txtEmpresaExterna.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpresaExterna.Properties.Appearance.Options.UseFont = True
        Me.txtEmpresaExterna.Properties.AutoHeight = False
        Me.txtEmpresaExterna.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmpresaExterna.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmpresaExterna.Size = New System.Drawing.Size(248, 36)
        Me.txtEmpresaExterna.TabIndex = 2443
        Me.txtEmpresaExterna.Tag = ""
        'txtNotasExterna
        Me.txtNotasExterna.EditValue = ""
        Me.txtNotasExterna.EnterMoveNextControl = True
        Me.txtNotasExterna.Location = New System.Drawing.Point(614, 0)
        Me.txtNotasExterna.Name = "txtNotasExterna"
        Me.txtNotasExterna.Properties.AdvancedModeOptions.Label = "Notas:"
        Me.txtNotasExterna.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotasExterna.Properties.Appearance.Options.UseFont = True
        Me.txtNotasExterna.Properties.AutoHeight = False
        Me.txtNotasExterna.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNotasExterna.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNotasExterna.Size = New System.Drawing.Size(569, 36)
        Me.txtNotasExterna.TabIndex = 2446
        Me.txtNotasExterna.Tag = ""
        'txtContactoExterna
        Me.txtContactoExterna.EditValue = ""
        Me.txtContactoExterna.EnterMoveNextControl = True
        Me.txtContactoExterna.Location = New System.Drawing.Point(249, 0)
        Me.txtContactoExterna.Name = "txtContactoExterna"
        Me.txtContactoExterna.Properties.AdvancedModeOptions.Label = "Contacto:"
        Me.txtContactoExterna.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactoExterna.Properties.Appearance.Options.UseFont = True
        Me.txtContactoExterna.Properties.AutoHeight = False
        Me.txtContactoExterna.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtContactoExterna.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtContactoExterna.Size = New System.Drawing.Size(277, 36)
        Me.txtContactoExterna.TabIndex = 2444
        Me.txtContactoExterna.Tag = ""
        'txtTelExterna
        Me.txtTelExterna.EditValue = ""
        Me.txtTelExterna.EnterMoveNextControl = True
        Me.txtTelExterna.Location = New System.Drawing.Point(527, 0)
        Me.txtTelExterna.Name = "txtTelExterna"
        Me.txtTelExterna.Properties.AdvancedModeOptions.Label = "Teléfono:"
        Me.txtTelExterna.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelExterna.Properties.Appearance.Options.UseFont = True
        Me.txtTelExterna.Properties.AutoHeight = False
        Me.txtTelExterna.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTelExterna.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTelExterna.Size = New System.Drawing.Size(86, 36)
        Me.txtTelExterna.TabIndex = 2445
        Me.txtTelExterna.Tag = ""
        'cmdAceptarEmpresaExt
        Me.cmdAceptarEmpresaExt.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarEmpresaExt.Appearance.Options.UseFont = True
        Me.cmdAceptarEmpresaExt.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarEmpresaExt.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarEmpresaExt.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarEmpresaExt.Location = New System.Drawing.Point(1184, 0)
        Me.cmdAceptarEmpresaExt.Name = "cmdAceptarEmpresaExt"
        Me.cmdAceptarEmpresaExt.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarEmpresaExt.Size = New System.Drawing.Size(78, 36)
        Me.cmdAceptarEmpresaExt.TabIndex = 2442
        Me.cmdAceptarEmpresaExt.Text = "Aceptar"
        'grdEmpresasExt
        Me.grdEmpresasExt.Location = New System.Drawing.Point(0, 37)
        Me.grdEmpresasExt.MainView = Me.grdEmpresasExtView
        Me.grdEmpresasExt.Name = "grdEmpresasExt"
        Me.grdEmpresasExt.Size = New System.Drawing.Size(1262, 451)
        Me.grdEmpresasExt.TabIndex = 2447
        Me.grdEmpresasExt.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdEmpresasExtView})
        Me.grdEmpresasExtView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdEmpresasExtBand})
        Me.grdEmpresasExtView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdEmpresasExtView.GridControl = Me.grdEmpresasExt
        Me.grdEmpresasExtView.Name = "grdEmpresasExtView"
        Me.grdEmpresasExtView.OptionsBehavior.Editable = False
        Me.grdEmpresasExtView.OptionsFind.FindDelay = 100
        Me.grdEmpresasExtView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdEmpresasExtView.OptionsSelection.MultiSelect = True
        Me.grdEmpresasExtView.OptionsView.ShowGroupPanel = False
        'grdEmpresasExtBand
        Me.grdEmpresasExtBand.Name = "grdEmpresasExtBand"
        Me.grdEmpresasExtBand.VisibleIndex = 0
        Me.grdEmpresasExtBand.Width = 75
        'NavigationPage9
        Me.NavigationPage9.Caption = "NavigationPage9"
        Me.NavigationPage9.Controls.Add(Me.PanelAlojamientoHR)
        Me.NavigationPage9.Name = "NavigationPage9"
        Me.NavigationPage9.Size = New System.Drawing.Size(1262, 598)
        'PanelAlojamientoHR
        Me.PanelAlojamientoHR.AccessibleName = ""
        Me.PanelAlojamientoHR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelAlojamientoHR.Controls.Add(Me.txtAlojaHotel)
        Me.PanelAlojamientoHR.Controls.Add(Me.txtAlojaPersonas)
        Me.PanelAlojamientoHR.Controls.Add(Me.txtAlojaHabitacion)
        Me.PanelAlojamientoHR.Controls.Add(Me.txtAlojaHoraEntra)
        Me.PanelAlojamientoHR.Controls.Add(Me.memAlojaDireccion)
        Me.PanelAlojamientoHR.Controls.Add(Me.txtAlojaGoogle)
        Me.PanelAlojamientoHR.Controls.Add(Me.memAlojaObser)
        Me.PanelAlojamientoHR.Controls.Add(Me.grdAloja)
        Me.PanelAlojamientoHR.Controls.Add(Me.cmdAceptarAloja)
        Me.PanelAlojamientoHR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelAlojamientoHR.Location = New System.Drawing.Point(0, 0)
        Me.PanelAlojamientoHR.Name = "PanelAlojamientoHR"
        Me.PanelAlojamientoHR.Size = New System.Drawing.Size(1262, 598)
        Me.PanelAlojamientoHR.TabIndex = 2471
        'txtAlojaHotel
        Me.txtAlojaHotel.EditValue = ""
        Me.txtAlojaHotel.Location = New System.Drawing.Point(0, 0)
        Me.txtAlojaHotel.Name = "txtAlojaHotel"
        Me.txtAlojaHotel.Properties.AdvancedModeOptions.Label = "Nombre del Hotel:"
        Me.txtAlojaHotel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlojaHotel.Properties.Appearance.Options.UseFont = True
        Me.txtAlojaHotel.Properties.AutoHeight = False
        Me.txtAlojaHotel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAlojaHotel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaHotel.Size = New System.Drawing.Size(281, 36)
        Me.txtAlojaHotel.TabIndex = 2476
        'txtAlojaPersonas
        Me.txtAlojaPersonas.EditValue = "0"
        Me.txtAlojaPersonas.Location = New System.Drawing.Point(838, 0)
        Me.txtAlojaPersonas.Name = "txtAlojaPersonas"
        Me.txtAlojaPersonas.Properties.AccessibleName = "Entero"
        Me.txtAlojaPersonas.Properties.AdvancedModeOptions.Label = "Personas:"
        Me.txtAlojaPersonas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlojaPersonas.Properties.Appearance.Options.UseFont = True
        Me.txtAlojaPersonas.Properties.AutoHeight = False
        Me.txtAlojaPersonas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAlojaPersonas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaPersonas.Size = New System.Drawing.Size(71, 36)
        Me.txtAlojaPersonas.TabIndex = 2481
        'txtAlojaHabitacion
        Me.txtAlojaHabitacion.EditValue = "0"
        Me.txtAlojaHabitacion.Location = New System.Drawing.Point(755, 0)
        Me.txtAlojaHabitacion.Name = "txtAlojaHabitacion"
        Me.txtAlojaHabitacion.Properties.AccessibleName = "Entero"
        Me.txtAlojaHabitacion.Properties.AdvancedModeOptions.Label = "Habitaciones:"
        Me.txtAlojaHabitacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlojaHabitacion.Properties.Appearance.Options.UseFont = True
        Me.txtAlojaHabitacion.Properties.AutoHeight = False
        Me.txtAlojaHabitacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAlojaHabitacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaHabitacion.Size = New System.Drawing.Size(82, 36)
        Me.txtAlojaHabitacion.TabIndex = 2475
        'txtAlojaHoraEntra
        Me.txtAlojaHoraEntra.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.txtAlojaHoraEntra.Location = New System.Drawing.Point(669, 0)
        Me.txtAlojaHoraEntra.Name = "txtAlojaHoraEntra"
        Me.txtAlojaHoraEntra.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaHoraEntra.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaHoraEntra.Properties.AdvancedModeOptions.Label = "H. Entrada:"
        Me.txtAlojaHoraEntra.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlojaHoraEntra.Properties.Appearance.Options.UseFont = True
        Me.txtAlojaHoraEntra.Properties.AutoHeight = False
        Me.txtAlojaHoraEntra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAlojaHoraEntra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtAlojaHoraEntra.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.txtAlojaHoraEntra.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.txtAlojaHoraEntra.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.txtAlojaHoraEntra.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaHoraEntra.Size = New System.Drawing.Size(85, 36)
        Me.txtAlojaHoraEntra.TabIndex = 2480
        'memAlojaDireccion
        Me.memAlojaDireccion.Location = New System.Drawing.Point(282, 0)
        Me.memAlojaDireccion.Name = "memAlojaDireccion"
        Me.memAlojaDireccion.Properties.AdvancedModeOptions.Label = "Dirección:"
        Me.memAlojaDireccion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memAlojaDireccion.Properties.Appearance.Options.UseFont = True
        Me.memAlojaDireccion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memAlojaDireccion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAlojaDireccion.Size = New System.Drawing.Size(386, 36)
        Me.memAlojaDireccion.TabIndex = 2483
        Me.memAlojaDireccion.ToolTipTitle = "Observaciones"
        'txtAlojaGoogle
        Me.txtAlojaGoogle.EditValue = ""
        Me.txtAlojaGoogle.EnterMoveNextControl = True
        Me.txtAlojaGoogle.Location = New System.Drawing.Point(910, 0)
        Me.txtAlojaGoogle.Name = "txtAlojaGoogle"
        Me.txtAlojaGoogle.Properties.AdvancedModeOptions.Label = "Enlace Google Maps:"
        Me.txtAlojaGoogle.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAlojaGoogle.Properties.Appearance.Options.UseFont = True
        Me.txtAlojaGoogle.Properties.AutoHeight = False
        Me.txtAlojaGoogle.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAlojaGoogle.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAlojaGoogle.Size = New System.Drawing.Size(273, 36)
        Me.txtAlojaGoogle.TabIndex = 2482
        Me.txtAlojaGoogle.Tag = ""
        'memAlojaObser
        Me.memAlojaObser.Location = New System.Drawing.Point(0, 489)
        Me.memAlojaObser.Name = "memAlojaObser"
        Me.memAlojaObser.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memAlojaObser.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memAlojaObser.Properties.Appearance.Options.UseFont = True
        Me.memAlojaObser.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memAlojaObser.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memAlojaObser.Size = New System.Drawing.Size(1262, 111)
        Me.memAlojaObser.TabIndex = 2479
        Me.memAlojaObser.ToolTipTitle = "Observaciones Horarios"
        'grdAloja
        Me.grdAloja.Location = New System.Drawing.Point(0, 37)
        Me.grdAloja.MainView = Me.grdAlojaView
        Me.grdAloja.Name = "grdAloja"
        Me.grdAloja.Size = New System.Drawing.Size(1262, 451)
        Me.grdAloja.TabIndex = 2477
        Me.grdAloja.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAlojaView})
        Me.grdAlojaView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAlojaBand})
        Me.grdAlojaView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdAlojaView.GridControl = Me.grdAloja
        Me.grdAlojaView.Name = "grdAlojaView"
        Me.grdAlojaView.OptionsBehavior.Editable = False
        Me.grdAlojaView.OptionsFind.FindDelay = 100
        Me.grdAlojaView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAlojaView.OptionsSelection.MultiSelect = True
        Me.grdAlojaView.OptionsView.ShowGroupPanel = False
        'grdAlojaBand
        Me.grdAlojaBand.Name = "grdAlojaBand"
        Me.grdAlojaBand.VisibleIndex = 0
        Me.grdAlojaBand.Width = 75
        'cmdAceptarAloja
        Me.cmdAceptarAloja.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarAloja.Appearance.Options.UseFont = True
        Me.cmdAceptarAloja.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarAloja.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarAloja.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarAloja.Location = New System.Drawing.Point(1184, 0)
        Me.cmdAceptarAloja.Name = "cmdAceptarAloja"
        Me.cmdAceptarAloja.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarAloja.Size = New System.Drawing.Size(78, 36)
        Me.cmdAceptarAloja.TabIndex = 2478
        Me.cmdAceptarAloja.Text = "Aceptar"
        'NavigationPage10
        Me.NavigationPage10.Caption = "NavigationPage10"
        Me.NavigationPage10.Controls.Add(Me.PanelAparcamiento)
        Me.NavigationPage10.Controls.Add(Me.PanelHosp)
        Me.NavigationPage10.Controls.Add(Me.PanelCamerinos)
        Me.NavigationPage10.Name = "NavigationPage10"
        Me.NavigationPage10.Size = New System.Drawing.Size(1262, 598)
        'PanelAparcamiento
        Me.PanelAparcamiento.AccessibleName = ""
        Me.PanelAparcamiento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelAparcamiento.Controls.Add(Me.txtArtistaApto)
        Me.PanelAparcamiento.Controls.Add(Me.txtMatriculaApto)
        Me.PanelAparcamiento.Controls.Add(Me.memObservacionesApto)
        Me.PanelAparcamiento.Controls.Add(Me.txtVehiculoApto)
        Me.PanelAparcamiento.Controls.Add(Me.cmdAceptarApto)
        Me.PanelAparcamiento.Controls.Add(Me.grdApto)
        Me.PanelAparcamiento.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelAparcamiento.Location = New System.Drawing.Point(0, 427)
        Me.PanelAparcamiento.Name = "PanelAparcamiento"
        Me.PanelAparcamiento.Size = New System.Drawing.Size(1262, 319)
        Me.PanelAparcamiento.TabIndex = 2471
        'txtArtistaApto
        Me.txtArtistaApto.EditValue = ""
        Me.txtArtistaApto.EnterMoveNextControl = True
        Me.txtArtistaApto.Location = New System.Drawing.Point(0, 0)
        Me.txtArtistaApto.Name = "txtArtistaApto"
        Me.txtArtistaApto.Properties.AdvancedModeOptions.Label = "Artista:"
        Me.txtArtistaApto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArtistaApto.Properties.Appearance.Options.UseFont = True
        Me.txtArtistaApto.Properties.AutoHeight = False
        Me.txtArtistaApto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtArtistaApto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtArtistaApto.Size = New System.Drawing.Size(237, 36)
        Me.txtArtistaApto.TabIndex = 2484
        Me.txtArtistaApto.Tag = ""
        'txtMatriculaApto
        Me.txtMatriculaApto.EditValue = ""
        Me.txtMatriculaApto.EnterMoveNextControl = True
        Me.txtMatriculaApto.Location = New System.Drawing.Point(463, 0)
        Me.txtMatriculaApto.Name = "txtMatriculaApto"
        Me.txtMatriculaApto.Properties.AdvancedModeOptions.Label = "Matrícula:"
        Me.txtMatriculaApto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMatriculaApto.Properties.Appearance.Options.UseFont = True
        Me.txtMatriculaApto.Properties.AutoHeight = False
        Me.txtMatriculaApto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMatriculaApto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtMatriculaApto.Size = New System.Drawing.Size(162, 36)
        Me.txtMatriculaApto.TabIndex = 2489
        Me.txtMatriculaApto.Tag = ""
        'memObservacionesApto
        Me.memObservacionesApto.Location = New System.Drawing.Point(705, 0)
        Me.memObservacionesApto.Name = "memObservacionesApto"
        Me.memObservacionesApto.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservacionesApto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservacionesApto.Properties.Appearance.Options.UseFont = True
        Me.memObservacionesApto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservacionesApto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservacionesApto.Size = New System.Drawing.Size(557, 171)
        Me.memObservacionesApto.TabIndex = 2479
        Me.memObservacionesApto.ToolTipTitle = "Observaciones"
        'txtVehiculoApto
        Me.txtVehiculoApto.EditValue = ""
        Me.txtVehiculoApto.EnterMoveNextControl = True
        Me.txtVehiculoApto.Location = New System.Drawing.Point(238, 0)
        Me.txtVehiculoApto.Name = "txtVehiculoApto"
        Me.txtVehiculoApto.Properties.AdvancedModeOptions.Label = "Vehículo:"
        Me.txtVehiculoApto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVehiculoApto.Properties.Appearance.Options.UseFont = True
        Me.txtVehiculoApto.Properties.AutoHeight = False
        Me.txtVehiculoApto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtVehiculoApto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtVehiculoApto.Size = New System.Drawing.Size(224, 36)
        Me.txtVehiculoApto.TabIndex = 2486
        Me.txtVehiculoApto.Tag = ""
        'cmdAceptarApto
        Me.cmdAceptarApto.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAceptarApto.Appearance.Options.UseFont = True
        Me.cmdAceptarApto.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptarApto.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptarApto.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptarApto.Location = New System.Drawing.Point(626, 0)
        Me.cmdAceptarApto.Name = "cmdAceptarApto"
        Me.cmdAceptarApto.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptarApto.Size = New System.Drawing.Size(78, 36)
        Me.cmdAceptarApto.TabIndex = 2482
        Me.cmdAceptarApto.Text = "Aceptar"
        'grdApto
        Me.grdApto.Location = New System.Drawing.Point(0, 37)
        Me.grdApto.MainView = Me.grdAptoView
        Me.grdApto.Name = "grdApto"
        Me.grdApto.Size = New System.Drawing.Size(704, 134)
        Me.grdApto.TabIndex = 2480
        Me.grdApto.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdAptoView})
        Me.grdAptoView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdAptoBand})
        Me.grdAptoView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdAptoView.GridControl = Me.grdApto
        Me.grdAptoView.Name = "grdAptoView"
        Me.grdAptoView.OptionsBehavior.Editable = False
        Me.grdAptoView.OptionsFind.FindDelay = 100
        Me.grdAptoView.OptionsFind.FindNullPrompt = "Introduzca el texto a buscar..."
        Me.grdAptoView.OptionsSelection.MultiSelect = True
        Me.grdAptoView.OptionsView.ShowGroupPanel = False
        'grdAptoBand
        Me.grdAptoBand.Name = "grdAptoBand"
        Me.grdAptoBand.VisibleIndex = 0
        Me.grdAptoBand.Width = 75
        'PanelHosp
        Me.PanelHosp.AccessibleName = ""
        Me.PanelHosp.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelHosp.Controls.Add(Me.LabelControl17)
        Me.PanelHosp.Controls.Add(Me.txtTituloHosp)
        Me.PanelHosp.Controls.Add(Me.memObservacionesHosp)
        Me.PanelHosp.Controls.Add(Me.txtDescripcionHosp)
        Me.PanelHosp.Controls.Add(Me.txtGoogleHosp)
        Me.PanelHosp.Controls.Add(Me.cmdAceptarHosp)
        Me.PanelHosp.Controls.Add(Me.grdHosp)
        Me.PanelHosp.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelHosp.Location = New System.Drawing.Point(0, 166)
        Me.PanelHosp.Name = "PanelHosp"
        Me.PanelHosp.Size = New System.Drawing.Size(1262, 261)
        Me.PanelHosp.TabIndex = 2471
        'LabelControl17
        Me.LabelControl17.AccessibleName = "COLORSKIN"
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl17.Location = New System.Drawing.Point(0, 246)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(1262, 15)
        Me.LabelControl17.TabIndex = 2518
        'txtTituloHosp
        Me.txtTituloHosp.EditValue = ""
        Me.txtTituloHosp.EnterMoveNextControl = True
        Me.txtTituloHosp.Location = New System.Drawing.Point(0, 0)
        Me.txtTituloHosp.Name = "txtTituloHosp"
        Me.txtTituloHosp.Properties.AdvancedModeOptions.Label = "Título:"
        Me.txtTituloHosp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTituloHosp.Properties.Appearance.Options.UseFont = True
        Me.txtTituloHosp.Properties.AutoHeight = False
        Me.txtTituloHosp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTituloHosp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTituloHosp.Size = New System.Drawing.Size(237, 36)
        Me.txtTituloHosp.TabIndex = 2485
        Me.txtTituloHosp.Tag = ""
        'memObservacionesHosp
        Me.memObservacionesHosp.Location = New System.Drawing.Point(705, 0)
        Me.memObservacionesHosp.Name = "memObservacionesHosp"
        Me.memObservacionesHosp.Properties.AdvancedModeOptions.Label = "Observaciones:"
        Me.memObservacionesHosp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memObservacionesHosp.Properties.Appearance.Options.UseFont = True
        Me.memObservacionesHosp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memObservacionesHosp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memObservacionesHosp.Size = New System.Drawing.Size(557, 245)
        Me.memObservacionesHosp.TabIndex = 2487
        Me.memObservacionesHosp.ToolTipTitle = "Observaciones Horarios"
        'txtDescripcionHosp
        Me.txtDescripcionHosp.EditValue = ""
        Me.txtDescripcionHosp.EnterMoveNextControl = True
        Me.txtDescripcionHosp.Location = New System.Drawing.Point(238, 0)
        Me.txtDescripcionHosp.Name = "txtDescripcionHosp"
        Me.txtDescripcionHosp.Properties.AdvancedModeOptions.Label = "Descripción:"
        Me.txtDescripcionHosp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescripcionHosp.Properties.Appearance.Options.UseFont = True
        Me.txtDescripcionHosp.Properties.AutoHeight = False
        Me.txtDescripcionHosp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcionHosp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcionHosp.Size = New System.Drawing.Size(224, 36)
        Me.txtDescripcionHosp.TabIndex = 2488
        Me.txtDescripcionHosp.Tag = ""
        'txtGoogleHosp
        Me.txtGoogleHosp.EditValue = ""
        Me.txtGoogleHosp.EnterMoveNextControl = True
        Me.txtGoogleHosp.Location = New System.Drawing.Point(463, 0)
        Me.txtGoogleHosp.Name = "txtGoogleHosp"
        Me.txtGoogleHosp.Properties.AdvancedModeOptions.Label = "Enlace Google Maps:"
        Me.txtGoogleHosp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGoogleHosp.Properties.Appearance.Options.UseFont = True
        Me.txtGoogleHosp.Properties.AutoHeight = False
        Me.txtGoogleHosp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtGoogleHosp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtGoogleHosp.Size = New System.Drawing.Size(162, 36)
        Me.txtGoogleHosp.TabIndex = 2490
    End Sub
End Class
