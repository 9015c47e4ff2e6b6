Imports System.ComponentModel

Partial Class frmOperarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(frmOperarios))
        chkControlAsistencia.TabIndex = 1722
        chkControlAsistencia.Tag = "bControlAsistenciaWeb"
        chkControlAsistencia.ToolTipTitle = "Permitir Utiliza App Móvil"
        txtClave.Location = New Point(95, 252)
        txtClave.Name = "txtClave"
        txtClave.Properties.AdvancedModeOptions.Label = "Contraseña:"
        txtClave.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtClave.Properties.Appearance.Options.UseFont = True
        txtClave.Properties.AutoHeight = False
        txtClave.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtClave.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtClave.Size = New Size(74, 36)
        txtClave.TabIndex = 1723
        txtClave.Tag = "strClave"
        txtClave.ToolTipTitle = "Contraseña"
        TabCabecera.Controls.Add(TabOperario)
        TabCabecera.Controls.Add(TabInfo)
        TabCabecera.Location = New Point(133, 0)
        TabCabecera.Name = "TabCabecera"
        TabCabecera.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        TabCabecera.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {TabOperario, TabInfo})
        TabCabecera.RegularSize = New Size(1772, 251)
        TabCabecera.SelectedPage = TabOperario
        TabCabecera.Size = New Size(1772, 251)
        TabCabecera.TabIndex = 2591
        TabCabecera.Text = "TabPane2"
        TabInfo.Caption = "+ Información"
        TabInfo.Controls.Add(PanelDoc)
        TabInfo.ImageOptions.SvgImage = CType(resources.GetObject("TabInfo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        TabInfo.ImageOptions.SvgImageSize = New Size(16, 16)
        TabInfo.Name = "TabInfo"
        TabInfo.Size = New Size(1772, 210)
        PanelDoc.AccessibleName = ""
        PanelDoc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelDoc.Controls.Add(HtmlContentControl1)
        PanelDoc.Dock = DockStyle.Fill
        PanelDoc.Location = New Point(0, 0)
        PanelDoc.Name = "PanelDoc"
        PanelDoc.Size = New Size(1772, 210)
        PanelDoc.TabIndex = 2508
        HtmlContentControl1.Controls.Add(PanelInfo)
        HtmlContentControl1.Cursor = Cursors.Default
        HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & vbCrLf & vbTab & "<div class=""card"">" & vbCrLf & vbTab & vbTab & "<div class=""content"">" & vbCrLf & vbTab & vbTab & vbCrLf & vbTab & vbTab & vbTab & "<input name=""PanelInfo"" class=""posicionPanelcontrol""/> " & vbCrLf & vbTab & vbTab & "</div>" & vbCrLf & vbTab & "</div>" & vbCrLf & "</div>"
        HtmlContentControl1.Location = New Point(6, 0)
        HtmlContentControl1.Name = "HtmlContentControl1"
        HtmlContentControl1.Size = New Size(1756, 210)
        HtmlContentControl1.TabIndex = 2587
        HtmlContentControl1.TabStop = False
        PanelInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        PanelInfo.Controls.Add(LabelControl5)
        PanelInfo.Controls.Add(txtDiasVacacion)
        PanelInfo.Controls.Add(txtCif)
        PanelInfo.Controls.Add(txtHM)
        PanelInfo.Controls.Add(chkActivo)
        PanelInfo.Controls.Add(txtPrecioKm)
        PanelInfo.Controls.Add(txtPrecioHoraExtra)
        PanelInfo.Controls.Add(chkVP)
        PanelInfo.Controls.Add(txtHT)
        PanelInfo.Controls.Add(txtSalario)
        PanelInfo.Controls.Add(chkCursos)
        PanelInfo.Controls.Add(chkRevisiones)
        PanelInfo.Controls.Add(chkPC)
        PanelInfo.Controls.Add(cboEstadoCivil)
        PanelInfo.Controls.Add(chkEnPlantilla)
        PanelInfo.Controls.Add(dtpFechaN)
        PanelInfo.Controls.Add(dtFechaAlta)
        PanelInfo.Controls.Add(txtSS)
        PanelInfo.Controls.Add(dtpFecAlta)
        PanelInfo.Controls.Add(txtCategoria)
        PanelInfo.Controls.Add(dtpFecBaja)
        PanelInfo.Controls.Add(chkFreelance)
        PanelInfo.Controls.Add(chkAutonomo)
        PanelInfo.Controls.Add(LabelControl1)
        PanelInfo.Location = New Point(11, 11)
        PanelInfo.Name = "PanelInfo"
        PanelInfo.Size = New Size(1734, 184)
        PanelInfo.TabIndex = 2472
        LabelControl5.AccessibleName = "COLORSKIN"
        LabelControl5.Appearance.Font = New Font("Segoe UI", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl5.Appearance.Options.UseFont = True
        LabelControl5.Appearance.Options.UseForeColor = True
        LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl5.Location = New Point(0, 148)
        LabelControl5.Name = "LabelControl5"
        LabelControl5.Size = New Size(249, 36)
        LabelControl5.TabIndex = 2672
        txtDiasVacacion.EditValue = 0
        txtDiasVacacion.EnterMoveNextControl = True
        txtDiasVacacion.Location = New Point(466, 37)
        txtDiasVacacion.Name = "txtDiasVacacion"
        txtDiasVacacion.Properties.AccessibleName = "Entero"
        txtDiasVacacion.Properties.AdvancedModeOptions.Label = "Días Vacaciones:"
        txtDiasVacacion.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtDiasVacacion.Properties.Appearance.Options.UseFont = True
        txtDiasVacacion.Properties.Appearance.Options.UseTextOptions = True
        txtDiasVacacion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtDiasVacacion.Properties.AutoHeight = False
        txtDiasVacacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDiasVacacion.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtDiasVacacion.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        txtDiasVacacion.Properties.MaskSettings.Set("mask", "d")
        txtDiasVacacion.Size = New Size(105, 36)
        txtDiasVacacion.TabIndex = 2668
        txtDiasVacacion.Tag = "numDiasVacacion"
        txtDiasVacacion.ToolTipTitle = "Días de Vacaciones"
        txtCif.EditValue = ""
        txtCif.EnterMoveNextControl = True
        txtCif.Location = New Point(0, 0)
        txtCif.Name = "txtCif"
        txtCif.Properties.AdvancedModeOptions.Label = "CIF:"
        txtCif.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtCif.Properties.Appearance.Options.UseFont = True
        txtCif.Properties.AutoHeight = False
        txtCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCif.Size = New Size(124, 36)
        txtCif.TabIndex = 2651
        txtCif.Tag = "strNif"
        txtCif.ToolTipTitle = "C.I.F."
        txtHM.EditValue = "0"
        txtHM.Location = New Point(360, 0)
        txtHM.Name = "txtHM"
        txtHM.Properties.AccessibleName = "Entero"
        txtHM.Properties.AdvancedModeOptions.Label = "Horas Mañana:"
        txtHM.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtHM.Properties.Appearance.Options.UseFont = True
        txtHM.Properties.Appearance.Options.UseTextOptions = True
        txtHM.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtHM.Properties.AutoHeight = False
        txtHM.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtHM.Size = New Size(105, 36)
        txtHM.TabIndex = 2666
        txtHM.Tag = "numHM"
        txtHM.ToolTipTitle = "Horas Mañana"
        chkActivo.Location = New Point(399, 74)
        chkActivo.Name = "chkActivo"
        chkActivo.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkActivo.Properties.Appearance.Options.UseFont = True
        chkActivo.Properties.Appearance.Options.UseTextOptions = True
        chkActivo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkActivo.Properties.AutoHeight = False
        chkActivo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkActivo.Properties.Caption = "Operario Activo"
        chkActivo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkActivo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkActivo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkActivo.Size = New Size(172, 25)
        chkActivo.TabIndex = 1936
        chkActivo.Tag = "bolActivo"
        chkActivo.ToolTipTitle = "Operario Activo"
        txtPrecioKm.EditValue = "0"
        txtPrecioKm.Location = New Point(250, 37)
        txtPrecioKm.Name = "txtPrecioKm"
        txtPrecioKm.Properties.AccessibleName = "Precio"
        txtPrecioKm.Properties.AdvancedModeOptions.Label = "Precio Km."
        txtPrecioKm.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtPrecioKm.Properties.Appearance.Options.UseFont = True
        txtPrecioKm.Properties.Appearance.Options.UseTextOptions = True
        txtPrecioKm.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPrecioKm.Properties.AutoHeight = False
        txtPrecioKm.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPrecioKm.Size = New Size(109, 36)
        txtPrecioKm.TabIndex = 2665
        txtPrecioKm.Tag = "numPrecioKm"
        txtPrecioKm.ToolTipTitle = "Horas Mañana"
        txtPrecioHoraExtra.EditValue = "0"
        txtPrecioHoraExtra.Location = New Point(250, 0)
        txtPrecioHoraExtra.Name = "txtPrecioHoraExtra"
        txtPrecioHoraExtra.Properties.AccessibleName = "Importe"
        txtPrecioHoraExtra.Properties.AdvancedModeOptions.Label = "Precio Hora Extra:"
        txtPrecioHoraExtra.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtPrecioHoraExtra.Properties.Appearance.Options.UseFont = True
        txtPrecioHoraExtra.Properties.Appearance.Options.UseTextOptions = True
        txtPrecioHoraExtra.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtPrecioHoraExtra.Properties.AutoHeight = False
        txtPrecioHoraExtra.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPrecioHoraExtra.Size = New Size(109, 36)
        txtPrecioHoraExtra.TabIndex = 2663
        txtPrecioHoraExtra.Tag = "numPrecioHoraExtra"
        txtPrecioHoraExtra.ToolTipTitle = "Precio Hora"
        chkVP.Location = New Point(250, 99)
        chkVP.Name = "chkVP"
        chkVP.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkVP.Properties.Appearance.Options.UseFont = True
        chkVP.Properties.AutoHeight = False
        chkVP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkVP.Properties.Caption = "Vehículo Propio"
        chkVP.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkVP.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkVP.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkVP.Size = New Size(149, 25)
        chkVP.TabIndex = 1933
        chkVP.Tag = "bolVP"
        chkVP.ToolTipTitle = "Vehículo Propio"
        txtHT.EditValue = "0"
        txtHT.Location = New Point(360, 37)
        txtHT.Name = "txtHT"
        txtHT.Properties.AccessibleName = "Entero"
        txtHT.Properties.AdvancedModeOptions.Label = "Horas Tarde:"
        txtHT.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtHT.Properties.Appearance.Options.UseFont = True
        txtHT.Properties.Appearance.Options.UseTextOptions = True
        txtHT.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtHT.Properties.AutoHeight = False
        txtHT.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtHT.Size = New Size(105, 36)
        txtHT.TabIndex = 2667
        txtHT.Tag = "numHT"
        txtHT.ToolTipTitle = "Horas Tarde"
        txtSalario.EditValue = "0"
        txtSalario.Location = New Point(466, 0)
        txtSalario.Name = "txtSalario"
        txtSalario.Properties.AccessibleName = "Importe"
        txtSalario.Properties.AdvancedModeOptions.Label = "Salario Mensual:"
        txtSalario.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtSalario.Properties.Appearance.Options.UseFont = True
        txtSalario.Properties.Appearance.Options.UseTextOptions = True
        txtSalario.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        txtSalario.Properties.AutoHeight = False
        txtSalario.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtSalario.Size = New Size(105, 36)
        txtSalario.TabIndex = 2664
        txtSalario.Tag = "numSalario"
        txtSalario.ToolTipTitle = "Salario Mes"
        chkCursos.Location = New Point(399, 124)
        chkCursos.Name = "chkCursos"
        chkCursos.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkCursos.Properties.Appearance.Options.UseFont = True
        chkCursos.Properties.AutoHeight = False
        chkCursos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkCursos.Properties.Caption = "Cursos"
        chkCursos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkCursos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkCursos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkCursos.Size = New Size(172, 25)
        chkCursos.TabIndex = 1935
        chkCursos.Tag = "bolCursos"
        chkCursos.ToolTipTitle = "Cursos"
        chkRevisiones.Location = New Point(250, 124)
        chkRevisiones.Name = "chkRevisiones"
        chkRevisiones.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkRevisiones.Properties.Appearance.Options.UseFont = True
        chkRevisiones.Properties.AutoHeight = False
        chkRevisiones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkRevisiones.Properties.Caption = "Revisiones Médicas"
        chkRevisiones.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkRevisiones.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkRevisiones.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkRevisiones.Size = New Size(149, 25)
        chkRevisiones.TabIndex = 1934
        chkRevisiones.Tag = "bolRevisiones"
        chkRevisiones.ToolTipTitle = "Revisiones Médicas"
        chkPC.Location = New Point(250, 74)
        chkPC.Name = "chkPC"
        chkPC.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkPC.Properties.Appearance.Options.UseFont = True
        chkPC.Properties.AutoHeight = False
        chkPC.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkPC.Properties.Caption = "Permiso de Conducir"
        chkPC.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkPC.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkPC.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkPC.Size = New Size(149, 25)
        chkPC.TabIndex = 1932
        chkPC.Tag = "bolPC"
        chkPC.ToolTipTitle = "Permiso de Conducir"
        cboEstadoCivil.Location = New Point(125, 111)
        cboEstadoCivil.Name = "cboEstadoCivil"
        cboEstadoCivil.Properties.AdvancedModeOptions.Label = "Estado Civil:"
        cboEstadoCivil.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        cboEstadoCivil.Properties.Appearance.Options.UseFont = True
        cboEstadoCivil.Properties.AutoHeight = False
        cboEstadoCivil.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        cboEstadoCivil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        cboEstadoCivil.Size = New Size(124, 36)
        cboEstadoCivil.TabIndex = 2658
        cboEstadoCivil.Tag = "strEstadoCivil"
        cboEstadoCivil.ToolTipTitle = "Estado Civil"
        chkEnPlantilla.Location = New Point(399, 99)
        chkEnPlantilla.Name = "chkEnPlantilla"
        chkEnPlantilla.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkEnPlantilla.Properties.Appearance.Options.UseFont = True
        chkEnPlantilla.Properties.Appearance.Options.UseTextOptions = True
        chkEnPlantilla.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkEnPlantilla.Properties.AutoHeight = False
        chkEnPlantilla.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkEnPlantilla.Properties.Caption = "En Plantilla"
        chkEnPlantilla.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkEnPlantilla.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkEnPlantilla.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkEnPlantilla.Size = New Size(172, 25)
        chkEnPlantilla.TabIndex = 1955
        chkEnPlantilla.Tag = "bolEnPlantilla"
        chkEnPlantilla.ToolTipTitle = "En Plantilla"
        dtpFechaN.EditValue = Nothing
        dtpFechaN.Location = New Point(125, 74)
        dtpFechaN.Name = "dtpFechaN"
        dtpFechaN.Properties.AdvancedModeOptions.Label = "F. Nacimiento:"
        dtpFechaN.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtpFechaN.Properties.Appearance.Options.UseFont = True
        dtpFechaN.Properties.AutoHeight = False
        dtpFechaN.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtpFechaN.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpFechaN.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpFechaN.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtpFechaN.Size = New Size(124, 36)
        dtpFechaN.TabIndex = 2657
        dtpFechaN.Tag = "fecFechaN"
        dtpFechaN.ToolTipTitle = "Fecha Nacimiento"
        dtFechaAlta.EditValue = ""
        dtFechaAlta.Location = New Point(0, 111)
        dtFechaAlta.Name = "dtFechaAlta"
        dtFechaAlta.Properties.AdvancedModeOptions.Label = "Alta S.S.:"
        dtFechaAlta.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtFechaAlta.Properties.Appearance.Options.UseFont = True
        dtFechaAlta.Properties.AutoHeight = False
        dtFechaAlta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtFechaAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtFechaAlta.Properties.DisplayFormat.FormatString = ""
        dtFechaAlta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        dtFechaAlta.Properties.EditFormat.FormatString = ""
        dtFechaAlta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        dtFechaAlta.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        dtFechaAlta.Size = New Size(124, 36)
        dtFechaAlta.TabIndex = 2654
        dtFechaAlta.Tag = "fecFecha"
        dtFechaAlta.ToolTipTitle = "Fecha de Alta"
        txtSS.Location = New Point(0, 37)
        txtSS.Name = "txtSS"
        txtSS.Properties.AdvancedModeOptions.Label = "Nº Seguridad Social:"
        txtSS.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtSS.Properties.Appearance.Options.UseFont = True
        txtSS.Properties.AutoHeight = False
        txtSS.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtSS.Size = New Size(124, 36)
        txtSS.TabIndex = 2652
        txtSS.Tag = "strSS"
        txtSS.ToolTipTitle = "Nº Seguridad Social"
        dtpFecAlta.EditValue = Nothing
        dtpFecAlta.Location = New Point(125, 0)
        dtpFecAlta.Name = "dtpFecAlta"
        dtpFecAlta.Properties.AdvancedModeOptions.Label = "F. Alta:"
        dtpFecAlta.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtpFecAlta.Properties.Appearance.Options.UseFont = True
        dtpFecAlta.Properties.AutoHeight = False
        dtpFecAlta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtpFecAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpFecAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpFecAlta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtpFecAlta.Size = New Size(124, 36)
        dtpFecAlta.TabIndex = 2655
        dtpFecAlta.Tag = "fecFecAlta"
        dtpFecAlta.ToolTipTitle = "Fecha de Alta en la Empresa"
        txtCategoria.Location = New Point(0, 74)
        txtCategoria.Name = "txtCategoria"
        txtCategoria.Properties.AdvancedModeOptions.Label = "Categoría:"
        txtCategoria.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        txtCategoria.Properties.Appearance.Options.UseFont = True
        txtCategoria.Properties.AutoHeight = False
        txtCategoria.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCategoria.Size = New Size(124, 36)
        txtCategoria.TabIndex = 2653
        txtCategoria.Tag = "strCategoria"
        txtCategoria.ToolTipTitle = "Categoría"
        dtpFecBaja.EditValue = Nothing
        dtpFecBaja.Location = New Point(125, 37)
        dtpFecBaja.Name = "dtpFecBaja"
        dtpFecBaja.Properties.AdvancedModeOptions.Label = "F. Baja:"
        dtpFecBaja.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        dtpFecBaja.Properties.Appearance.Options.UseFont = True
        dtpFecBaja.Properties.AutoHeight = False
        dtpFecBaja.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtpFecBaja.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpFecBaja.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpFecBaja.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        dtpFecBaja.Size = New Size(124, 36)
        dtpFecBaja.TabIndex = 2656
        dtpFecBaja.Tag = "fecFecBaja"
        dtpFecBaja.ToolTipTitle = "Fecha de Baja en la Empresa"
        chkFreelance.Location = New Point(399, 149)
        chkFreelance.Name = "chkFreelance"
        chkFreelance.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkFreelance.Properties.Appearance.Options.UseFont = True
        chkFreelance.Properties.Appearance.Options.UseTextOptions = True
        chkFreelance.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkFreelance.Properties.AutoHeight = False
        chkFreelance.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkFreelance.Properties.Caption = "Freelance"
        chkFreelance.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkFreelance.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkFreelance.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkFreelance.Size = New Size(172, 35)
        chkFreelance.TabIndex = 1952
        chkFreelance.Tag = "bolFreelance"
        chkFreelance.ToolTipTitle = "Freelance"
        chkAutonomo.Location = New Point(250, 149)
        chkAutonomo.Name = "chkAutonomo"
        chkAutonomo.Properties.Appearance.Font = New Font("Segoe UI", 9.0!, FontStyle.Regular, GraphicsUnit.Point, CByte(0))
        chkAutonomo.Properties.Appearance.Options.UseFont = True
        chkAutonomo.Properties.Appearance.Options.UseTextOptions = True
        chkAutonomo.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        chkAutonomo.Properties.AutoHeight = False
        chkAutonomo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        chkAutonomo.Properties.Caption = "Autónomo"
        chkAutonomo.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.Custom
        chkAutonomo.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        chkAutonomo.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        chkAutonomo.Size = New Size(149, 35)
        chkAutonomo.TabIndex = 1938
        chkAutonomo.Tag = "bolAutonomo"
        chkAutonomo.ToolTipTitle = "Autónomo"
        LabelControl1.AccessibleName = "COLORSKIN"
        LabelControl1.Appearance.Font = New Font("Segoe UI", 9.75!, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.Appearance.Options.UseForeColor = True
        LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        LabelControl1.Dock = DockStyle.Right
        LabelControl1.Location = New Point(572, 0)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New Size(1162, 184)
        LabelControl1.TabIndex = 2669
        txtClaveAdmin.Location = New Point(820, 272)
        txtClaveAdmin.Name = "txtClaveAdmin"
        txtClaveAdmin.Properties.AdvancedModeOptions.Label = "Contraseña:"
        txtClaveAdmin.Properties.AutoHeight = False
        txtClaveAdmin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtClaveAdmin.Properties.PasswordChar = "*"c
        txtClaveAdmin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtClaveAdmin.Size = New Size(99, 36)
        txtClaveAdmin.TabIndex = 1747
        ctlgrdMuestras.Client = grdLlamamientos
        ctlgrdMuestras.Location = New Point(0, 15)
        ctlgrdMuestras.Name = "ctlgrdMuestras"
        ctlgrdMuestras.Properties.AutoHeight = False
        ctlgrdMuestras.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
    End Sub
End Class
