Partial Class ctlConfiguracionGeneral
    Inherits DevExpress.XtraEditors.XtraUserControl

    'NOTA: el Diseñador de Windows Forms requiere el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlConfiguracionGeneral))
        Me.LabelControl15.Location = New System.Drawing.Point(323, 166)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(130, 16)
        Me.LabelControl15.TabIndex = 1833
        Me.LabelControl15.Text = "Retención I.R.P.F."
        Me.txtPor10.EditValue = "10"
        Me.txtPor10.Location = New System.Drawing.Point(693, 188)
        Me.txtPor10.Name = "txtPor10"
        Me.txtPor10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPor10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPor10.Properties.AutoHeight = False
        Me.txtPor10.Size = New System.Drawing.Size(37, 23)
        Me.txtPor10.TabIndex = 1862
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl16.Location = New System.Drawing.Point(323, 191)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(112, 16)
        Me.LabelControl16.TabIndex = 1834
        Me.LabelControl16.Text = "Recargo Financiero"
        Me.txtPor4.EditValue = "4"
        Me.txtPor4.Location = New System.Drawing.Point(693, 163)
        Me.txtPor4.Name = "txtPor4"
        Me.txtPor4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPor4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPor4.Properties.AutoHeight = False
        Me.txtPor4.Size = New System.Drawing.Size(37, 23)
        Me.txtPor4.TabIndex = 1861
        Me.txtPor0.EditValue = "0"
        Me.txtPor0.Location = New System.Drawing.Point(693, 138)
        Me.txtPor0.Name = "txtPor0"
        Me.txtPor0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPor0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtPor0.Properties.AutoHeight = False
        Me.txtPor0.Size = New System.Drawing.Size(37, 23)
        Me.txtPor0.TabIndex = 1860
        Me.LabelControl133.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl133.Appearance.Options.UseFont = True
        Me.LabelControl133.Location = New System.Drawing.Point(845, 117)
        Me.LabelControl133.Name = "LabelControl133"
        Me.LabelControl133.Size = New System.Drawing.Size(35, 15)
        Me.LabelControl133.TabIndex = 1859
        Me.LabelControl133.Text = "Ventas"
        Me.LabelControl132.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl132.Appearance.Options.UseFont = True
        Me.LabelControl132.Location = New System.Drawing.Point(747, 117)
        Me.LabelControl132.Name = "LabelControl132"
        Me.LabelControl132.Size = New System.Drawing.Size(48, 15)
        Me.LabelControl132.TabIndex = 1858
        Me.LabelControl132.Text = "Compras"
        Me.txtCtaIvaVentas21.EditValue = ""
        Me.txtCtaIvaVentas21.Location = New System.Drawing.Point(845, 213)
        Me.txtCtaIvaVentas21.Name = "txtCtaIvaVentas21"
        Me.txtCtaIvaVentas21.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaVentas21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaVentas21.Properties.AutoHeight = False
        Me.txtCtaIvaVentas21.Size = New System.Drawing.Size(92, 23)
        Me.txtCtaIvaVentas21.TabIndex = 1857
        Me.txtCtaIvaVentas10.EditValue = ""
        Me.txtCtaIvaVentas10.Location = New System.Drawing.Point(845, 188)
        Me.txtCtaIvaVentas10.Name = "txtCtaIvaVentas10"
        Me.txtCtaIvaVentas10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaVentas10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaVentas10.Properties.AutoHeight = False
        Me.txtCtaIvaVentas10.Size = New System.Drawing.Size(92, 23)
        Me.txtCtaIvaVentas10.TabIndex = 1856
        Me.txtCtaIvaVentas4.EditValue = ""
        Me.txtCtaIvaVentas4.Location = New System.Drawing.Point(845, 163)
        Me.txtCtaIvaVentas4.Name = "txtCtaIvaVentas4"
        Me.txtCtaIvaVentas4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaVentas4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaVentas4.Properties.AutoHeight = False
        Me.txtCtaIvaVentas4.Size = New System.Drawing.Size(92, 23)
        Me.txtCtaIvaVentas4.TabIndex = 1855
        Me.txtCtaIvaVentas0.EditValue = ""
        Me.txtCtaIvaVentas0.Location = New System.Drawing.Point(845, 138)
        Me.txtCtaIvaVentas0.Name = "txtCtaIvaVentas0"
        Me.txtCtaIvaVentas0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaVentas0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaVentas0.Properties.AutoHeight = False
        Me.txtCtaIvaVentas0.Size = New System.Drawing.Size(92, 23)
        Me.txtCtaIvaVentas0.TabIndex = 1854
        Me.txtCtaIvaCompras21.EditValue = ""
        Me.txtCtaIvaCompras21.Location = New System.Drawing.Point(747, 213)
        Me.txtCtaIvaCompras21.Name = "txtCtaIvaCompras21"
        Me.txtCtaIvaCompras21.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaCompras21.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaCompras21.Properties.AutoHeight = False
        Me.txtCtaIvaCompras21.Size = New System.Drawing.Size(92, 23)
        Me.txtCtaIvaCompras21.TabIndex = 1853
        Me.txtCtaIvaCompras10.EditValue = ""
        Me.txtCtaIvaCompras10.Location = New System.Drawing.Point(747, 188)
        Me.txtCtaIvaCompras10.Name = "txtCtaIvaCompras10"
        Me.txtCtaIvaCompras10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaCompras10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaCompras10.Properties.AutoHeight = False
        Me.txtCtaIvaCompras10.Size = New System.Drawing.Size(92, 23)
        Me.txtCtaIvaCompras10.TabIndex = 1852
        Me.txtCtaIvaCompras4.EditValue = ""
        Me.txtCtaIvaCompras4.Location = New System.Drawing.Point(747, 163)
        Me.txtCtaIvaCompras4.Name = "txtCtaIvaCompras4"
        Me.txtCtaIvaCompras4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaCompras4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaCompras4.Properties.AutoHeight = False
        Me.txtCtaIvaCompras4.Size = New System.Drawing.Size(92, 23)
        Me.txtCtaIvaCompras4.TabIndex = 1851
        Me.txtCtaIvaCompras0.EditValue = ""
        Me.txtCtaIvaCompras0.Location = New System.Drawing.Point(747, 138)
        Me.txtCtaIvaCompras0.Name = "txtCtaIvaCompras0"
        Me.txtCtaIvaCompras0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtCtaIvaCompras0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtCtaIvaCompras0.Properties.AutoHeight = False
        Me.txtCtaIvaCompras0.Size = New System.Drawing.Size(92, 23)
        Me.txtCtaIvaCompras0.TabIndex = 1850
        Me.LabelControl128.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl128.Appearance.Options.UseFont = True
        Me.LabelControl128.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl128.Location = New System.Drawing.Point(650, 216)
        Me.LabelControl128.Name = "LabelControl128"
        Me.LabelControl128.Size = New System.Drawing.Size(37, 16)
        Me.LabelControl128.TabIndex = 1849
        Me.LabelControl128.Text = "IVA al         %"
        Me.LabelControl129.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl129.Appearance.Options.UseFont = True
        Me.LabelControl129.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl129.Location = New System.Drawing.Point(650, 191)
        Me.LabelControl129.Name = "LabelControl129"
        Me.LabelControl129.Size = New System.Drawing.Size(37, 16)
        Me.LabelControl129.TabIndex = 1848
        Me.LabelControl129.Text = "IVA al         %"
        Me.LabelControl130.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl130.Appearance.Options.UseFont = True
        Me.LabelControl130.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl130.Location = New System.Drawing.Point(650, 166)
        Me.LabelControl130.Name = "LabelControl130"
        Me.LabelControl130.Size = New System.Drawing.Size(37, 16)
        Me.LabelControl130.TabIndex = 1847
        Me.LabelControl130.Text = "IVA al         %"
        Me.LabelControl131.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl131.Appearance.Options.UseFont = True
        Me.LabelControl131.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl131.Location = New System.Drawing.Point(650, 141)
        Me.LabelControl131.Name = "LabelControl131"
        Me.LabelControl131.Size = New System.Drawing.Size(37, 16)
        Me.LabelControl131.TabIndex = 1846
        Me.LabelControl131.Text = "IVA al         %"
        Me.CtaRecFinan.EditValue = ""
        Me.CtaRecFinan.Location = New System.Drawing.Point(477, 188)
        Me.CtaRecFinan.Name = "CtaRecFinan"
        Me.CtaRecFinan.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaRecFinan.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaRecFinan.Properties.AutoHeight = False
        Me.CtaRecFinan.Size = New System.Drawing.Size(92, 23)
        Me.CtaRecFinan.TabIndex = 1845
        Me.CtaRectencion.EditValue = ""
        Me.CtaRectencion.Location = New System.Drawing.Point(477, 163)
        Me.CtaRectencion.Name = "CtaRectencion"
        Me.CtaRectencion.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaRectencion.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaRectencion.Properties.AutoHeight = False
        Me.CtaRectencion.Size = New System.Drawing.Size(92, 23)
        Me.CtaRectencion.TabIndex = 1844
        Me.CtaCompraPortes.EditValue = ""
        Me.CtaCompraPortes.Location = New System.Drawing.Point(477, 138)
        Me.CtaCompraPortes.Name = "CtaCompraPortes"
        Me.CtaCompraPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaCompraPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaCompraPortes.Properties.AutoHeight = False
        Me.CtaCompraPortes.Size = New System.Drawing.Size(92, 23)
        Me.CtaCompraPortes.TabIndex = 1843
        Me.CtaVentaPortes.EditValue = ""
        Me.CtaVentaPortes.Location = New System.Drawing.Point(477, 113)
        Me.CtaVentaPortes.Name = "CtaVentaPortes"
        Me.CtaVentaPortes.Properties.Appearance.Options.UseTextOptions = True
        Me.CtaVentaPortes.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.CtaVentaPortes.Properties.AutoHeight = False
        Me.CtaVentaPortes.Size = New System.Drawing.Size(92, 23)
        Me.CtaVentaPortes.TabIndex = 1842
        Me.txtDigitosConta.Location = New System.Drawing.Point(477, 71)
        Me.txtDigitosConta.Name = "txtDigitosConta"
        Me.txtDigitosConta.Properties.AccessibleName = "Entero"
        Me.txtDigitosConta.Properties.AutoHeight = False
        Me.txtDigitosConta.Size = New System.Drawing.Size(49, 23)
        Me.txtDigitosConta.TabIndex = 1840
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(84, 97)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(207, 179)
        Me.LabelControl8.TabIndex = 1835
        Me.LabelControl8.Text = "(3) - Cuentas Contables:"
        Me.LabelControl177.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl177.Appearance.Options.UseFont = True
        Me.LabelControl177.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl177.Location = New System.Drawing.Point(84, 67)
        Me.LabelControl177.Name = "LabelControl177"
        Me.LabelControl177.Size = New System.Drawing.Size(351, 30)
        Me.LabelControl177.TabIndex = 1871
        Me.LabelControl177.Text = "(2) - Cantidad de Dígitos en las Cuentas Contables (Entre 8 y 12)"
        Me.chkbDesgloAsien.Location = New System.Drawing.Point(84, 37)
        Me.chkbDesgloAsien.Name = "chkbDesgloAsien"
        Me.chkbDesgloAsien.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbDesgloAsien.Properties.Appearance.Options.UseFont = True
        Me.chkbDesgloAsien.Properties.AutoHeight = False
        Me.chkbDesgloAsien.Properties.Caption = "(1) - Desglosar Asiento Contable"
        Me.chkbDesgloAsien.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkbDesgloAsien.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkbDesgloAsien.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkbDesgloAsien.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkbDesgloAsien.Size = New System.Drawing.Size(1755, 30)
        Me.chkbDesgloAsien.TabIndex = 1867
        '
        'LabelControl175
        '
        Me.LabelControl175.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl175.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl175.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl175.Appearance.Options.UseBackColor = True
        Me.LabelControl175.Appearance.Options.UseFont = True
        Me.LabelControl175.Appearance.Options.UseForeColor = True
        Me.LabelControl175.Appearance.Options.UseTextOptions = True
        Me.LabelControl175.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl175.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl175.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl175.Location = New System.Drawing.Point(0, 37)
        Me.LabelControl175.Name = "LabelControl175"
        Me.LabelControl175.Size = New System.Drawing.Size(84, 794)
        Me.LabelControl175.TabIndex = 1869
        Me.LabelControl176.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl176.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl176.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl176.Appearance.Options.UseBackColor = True
        Me.LabelControl176.Appearance.Options.UseFont = True
        Me.LabelControl176.Appearance.Options.UseForeColor = True
        Me.LabelControl176.Appearance.Options.UseTextOptions = True
        Me.LabelControl176.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl176.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl176.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl176.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl176.Name = "LabelControl176"
        Me.LabelControl176.Size = New System.Drawing.Size(1839, 37)
        Me.LabelControl176.TabIndex = 1870
        '
        'TabCRM
        '
        Me.TabCRM.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.TabCRM.Appearance.Options.UseBackColor = True
        Me.TabCRM.Caption = "C.R.M."
        Me.TabCRM.Controls.Add(Me.slueEventoCalenNotas)
        Me.TabCRM.Controls.Add(Me.slueEtapaCalenNotas)
        Me.TabCRM.Controls.Add(Me.chkCalendarioNotas)
        Me.TabCRM.Controls.Add(Me.slueCambioEtapaCobrado)
        Me.TabCRM.Controls.Add(Me.LabelControl145)
        Me.TabCRM.Controls.Add(Me.chkNoBodas)
        Me.TabCRM.Controls.Add(Me.chkCheckList)
        Me.TabCRM.Controls.Add(Me.btnFichJson)
        Me.TabCRM.Controls.Add(Me.btnFichDrive)
        Me.TabCRM.Controls.Add(Me.LabelControl116)
        Me.TabCRM.Controls.Add(Me.txtEmailCambioEtapa)
        Me.TabCRM.Controls.Add(Me.slueEtapaAvisoEmail)
        Me.TabCRM.Controls.Add(Me.LabelControl112)
        Me.TabCRM.Controls.Add(Me.slueCambioGrupos)
        Me.TabCRM.Controls.Add(Me.LabelControl113)
        Me.TabCRM.Controls.Add(Me.txtDiasDuraEvento)
        Me.TabCRM.Controls.Add(Me.txtCdClienteEA)
        Me.TabCRM.Controls.Add(Me.LabelControl110)
        Me.TabCRM.Controls.Add(Me.LabelControl2)
        Me.TabCRM.Controls.Add(Me.chkCalgoogleTipEvento)
        Me.TabCRM.Controls.Add(Me.chkIgualarFecCrmDoc)
        Me.TabCRM.Controls.Add(Me.LabelControl100)
        Me.TabCRM.Controls.Add(Me.LabelControl109)
        Me.TabCRM.ImageOptions.SvgImage = CType(resources.GetObject("TabCRM.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabCRM.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabCRM.Name = "TabCRM"
        Me.TabCRM.Size = New System.Drawing.Size(1839, 831)
        '
        'slueEventoCalenNotas
        '
        Me.slueEventoCalenNotas.EditValue = " "
        Me.slueEventoCalenNotas.Location = New System.Drawing.Point(1020, 371)
        Me.slueEventoCalenNotas.Name = "slueEventoCalenNotas"
        Me.slueEventoCalenNotas.Properties.AutoHeight = False
        Me.slueEventoCalenNotas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEventoCalenNotas.Properties.NullText = ""
        Me.slueEventoCalenNotas.Properties.PopupView = Me.slueEventoCalenNotasView
        Me.slueEventoCalenNotas.Size = New System.Drawing.Size(199, 23)
        Me.slueEventoCalenNotas.TabIndex = 1891
        '
        'slueEventoCalenNotasView
        '
        Me.slueEventoCalenNotasView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEventoCalenNotasView.Name = "slueEventoCalenNotasView"
        Me.slueEventoCalenNotasView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEventoCalenNotasView.OptionsView.ShowGroupPanel = False
        '
        'slueEtapaCalenNotas
        '
        Me.slueEtapaCalenNotas.EditValue = " "
        Me.slueEtapaCalenNotas.Location = New System.Drawing.Point(647, 371)
        Me.slueEtapaCalenNotas.Name = "slueEtapaCalenNotas"
        Me.slueEtapaCalenNotas.Properties.AutoHeight = False
        Me.slueEtapaCalenNotas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapaCalenNotas.Properties.NullText = ""
        Me.slueEtapaCalenNotas.Properties.PopupView = Me.slueEtapaCalenNotasView
        Me.slueEtapaCalenNotas.Size = New System.Drawing.Size(199, 23)
        Me.slueEtapaCalenNotas.TabIndex = 1890
        '
        'slueEtapaCalenNotasView
        '
        Me.slueEtapaCalenNotasView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaCalenNotasView.Name = "slueEtapaCalenNotasView"
        Me.slueEtapaCalenNotasView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaCalenNotasView.OptionsView.ShowGroupPanel = False
        '
        'chkCalendarioNotas
        '
        Me.chkCalendarioNotas.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkCalendarioNotas.Location = New System.Drawing.Point(84, 367)
        Me.chkCalendarioNotas.Name = "chkCalendarioNotas"
        Me.chkCalendarioNotas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalendarioNotas.Properties.Appearance.Options.UseFont = True
        Me.chkCalendarioNotas.Properties.AutoHeight = False
        Me.chkCalendarioNotas.Properties.AutoWidth = True
        Me.chkCalendarioNotas.Properties.Caption = resources.GetString("chkCalendarioNotas.Properties.Caption")
        Me.chkCalendarioNotas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCalendarioNotas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkCalendarioNotas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkCalendarioNotas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCalendarioNotas.Size = New System.Drawing.Size(1755, 30)
        Me.chkCalendarioNotas.TabIndex = 1889
        '
        'slueCambioEtapaCobrado
        '
        Me.slueCambioEtapaCobrado.EditValue = " "
        Me.slueCambioEtapaCobrado.Location = New System.Drawing.Point(498, 337)
        Me.slueCambioEtapaCobrado.Name = "slueCambioEtapaCobrado"
        Me.slueCambioEtapaCobrado.Properties.AutoHeight = False
        Me.slueCambioEtapaCobrado.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCambioEtapaCobrado.Properties.NullText = ""
        Me.slueCambioEtapaCobrado.Properties.PopupView = Me.slueCambioEtapaCobradoView
        Me.slueCambioEtapaCobrado.Size = New System.Drawing.Size(199, 23)
        Me.slueCambioEtapaCobrado.TabIndex = 1888
        '
        'slueCambioEtapaCobradoView
        '
        Me.slueCambioEtapaCobradoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueCambioEtapaCobradoView.Name = "slueCambioEtapaCobradoView"
        Me.slueCambioEtapaCobradoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueCambioEtapaCobradoView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl145
        '
        Me.LabelControl145.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl145.Appearance.Options.UseFont = True
        Me.LabelControl145.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl145.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl145.Location = New System.Drawing.Point(84, 327)
        Me.LabelControl145.Name = "LabelControl145"
        Me.LabelControl145.Size = New System.Drawing.Size(1755, 40)
        Me.LabelControl145.TabIndex = 1887
        Me.LabelControl145.Text = "(10) - Al Realizar un cobro de un Recibo de una Factura cambiar a la Etapa"
        '
        'chkNoBodas
        '
        Me.chkNoBodas.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkNoBodas.Location = New System.Drawing.Point(84, 297)
        Me.chkNoBodas.Name = "chkNoBodas"
        Me.chkNoBodas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoBodas.Properties.Appearance.Options.UseFont = True
        Me.chkNoBodas.Properties.AutoHeight = False
        Me.chkNoBodas.Properties.AutoWidth = True
        Me.chkNoBodas.Properties.Caption = "(9) - No Utiliza Bodas, Comuniones, Bautizos..."
        Me.chkNoBodas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkNoBodas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkNoBodas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkNoBodas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkNoBodas.Size = New System.Drawing.Size(1755, 30)
        Me.chkNoBodas.TabIndex = 1886
        '
        'chkCheckList
        '
        Me.chkCheckList.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkCheckList.Location = New System.Drawing.Point(84, 267)
        Me.chkCheckList.Name = "chkCheckList"
        Me.chkCheckList.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCheckList.Properties.Appearance.Options.UseFont = True
        Me.chkCheckList.Properties.AutoHeight = False
        Me.chkCheckList.Properties.AutoWidth = True
        Me.chkCheckList.Properties.Caption = "(8) - Utilizar CheckList en los eventos del C.R.M."
        Me.chkCheckList.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCheckList.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkCheckList.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkCheckList.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCheckList.Size = New System.Drawing.Size(1755, 30)
        Me.chkCheckList.TabIndex = 1885
        '
        'btnFichJson
        '
        Me.btnFichJson.ImageOptions.SvgImage = CType(resources.GetObject("btnFichJson.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFichJson.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFichJson.Location = New System.Drawing.Point(545, 241)
        Me.btnFichJson.Name = "btnFichJson"
        Me.btnFichJson.Size = New System.Drawing.Size(24, 23)
        Me.btnFichJson.TabIndex = 1882
        '
        'btnFichDrive
        '
        Me.btnFichDrive.ImageOptions.SvgImage = CType(resources.GetObject("btnFichDrive.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnFichDrive.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnFichDrive.Location = New System.Drawing.Point(372, 241)
        Me.btnFichDrive.Name = "btnFichDrive"
        Me.btnFichDrive.Size = New System.Drawing.Size(24, 23)
        Me.btnFichDrive.TabIndex = 1884
        '
        'LabelControl116
        '
        Me.LabelControl116.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl116.Appearance.Options.UseFont = True
        Me.LabelControl116.Appearance.Options.UseTextOptions = True
        Me.LabelControl116.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl116.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl116.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl116.Location = New System.Drawing.Point(84, 237)
        Me.LabelControl116.Name = "LabelControl116"
        Me.LabelControl116.Size = New System.Drawing.Size(1755, 30)
        Me.LabelControl116.TabIndex = 1883
        Me.LabelControl116.Text = "(7) - Importar Fichero .json                       Google Drive                              Google Calendar"
        '
        'txtEmailCambioEtapa
        '
        Me.txtEmailCambioEtapa.Location = New System.Drawing.Point(647, 211)
        Me.txtEmailCambioEtapa.Name = "txtEmailCambioEtapa"
        Me.txtEmailCambioEtapa.Properties.AutoHeight = False
        Me.txtEmailCambioEtapa.Size = New System.Drawing.Size(199, 23)
        Me.txtEmailCambioEtapa.TabIndex = 1878
        '
        'slueEtapaAvisoEmail
        '
        Me.slueEtapaAvisoEmail.EditValue = " "
        Me.slueEtapaAvisoEmail.Location = New System.Drawing.Point(330, 211)
        Me.slueEtapaAvisoEmail.Name = "slueEtapaAvisoEmail"
        Me.slueEtapaAvisoEmail.Properties.AutoHeight = False
        Me.slueEtapaAvisoEmail.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueEtapaAvisoEmail.Properties.NullText = ""
        Me.slueEtapaAvisoEmail.Properties.PopupView = Me.slueEtapaAvisoEmailView
        Me.slueEtapaAvisoEmail.Size = New System.Drawing.Size(199, 23)
        Me.slueEtapaAvisoEmail.TabIndex = 1881
        '
        'slueEtapaAvisoEmailView
        '
        Me.slueEtapaAvisoEmailView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueEtapaAvisoEmailView.Name = "slueEtapaAvisoEmailView"
        Me.slueEtapaAvisoEmailView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueEtapaAvisoEmailView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl112
        '
        Me.LabelControl112.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl112.Appearance.Options.UseFont = True
        Me.LabelControl112.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl112.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl112.Location = New System.Drawing.Point(84, 207)
        Me.LabelControl112.Name = "LabelControl112"
        Me.LabelControl112.Size = New System.Drawing.Size(1755, 30)
        Me.LabelControl112.TabIndex = 1877
        Me.LabelControl112.Text = "(6) - Cuando se cambie un Evento a la Etapa                                                                          Enviar un e-mail a:"
        '
        'slueCambioGrupos
        '
        Me.slueCambioGrupos.EditValue = " "
        Me.slueCambioGrupos.Location = New System.Drawing.Point(498, 176)
        Me.slueCambioGrupos.Name = "slueCambioGrupos"
        Me.slueCambioGrupos.Properties.AutoHeight = False
        Me.slueCambioGrupos.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueCambioGrupos.Properties.NullText = ""
        Me.slueCambioGrupos.Properties.PopupView = Me.slueGruposView
        Me.slueCambioGrupos.Size = New System.Drawing.Size(199, 23)
        Me.slueCambioGrupos.TabIndex = 1880
        '
        'slueGruposView
        '
        Me.slueGruposView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueGruposView.Name = "slueGruposView"
        Me.slueGruposView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueGruposView.OptionsView.ShowGroupPanel = False
        '
        'LabelControl113
        '
        Me.LabelControl113.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl113.Appearance.Options.UseFont = True
        Me.LabelControl113.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl113.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl113.Location = New System.Drawing.Point(84, 167)
        Me.LabelControl113.Name = "LabelControl113"
        Me.LabelControl113.Size = New System.Drawing.Size(1755, 40)
        Me.LabelControl113.TabIndex = 1879
        Me.LabelControl113.Text = "(5) - Al cambiar un Evento a esta Etapa, preguntar si desea crear el Pedido"
        '
        'txtDiasDuraEvento
        '
        Me.txtDiasDuraEvento.Location = New System.Drawing.Point(647, 101)
        Me.txtDiasDuraEvento.Name = "txtDiasDuraEvento"
        Me.txtDiasDuraEvento.Properties.AccessibleName = "Entero"
        Me.txtDiasDuraEvento.Properties.AutoHeight = False
        Me.txtDiasDuraEvento.Size = New System.Drawing.Size(50, 23)
        Me.txtDiasDuraEvento.TabIndex = 1874
        '
        'txtCdClienteEA
        '
        Me.txtCdClienteEA.Location = New System.Drawing.Point(647, 136)
        Me.txtCdClienteEA.Name = "txtCdClienteEA"
        Me.txtCdClienteEA.Properties.AccessibleName = "Entero"
        Me.txtCdClienteEA.Properties.AutoHeight = False
        Me.txtCdClienteEA.Size = New System.Drawing.Size(50, 23)
        Me.txtCdClienteEA.TabIndex = 1876
        '
        'LabelControl110
        '
        Me.LabelControl110.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl110.Appearance.Options.UseFont = True
        Me.LabelControl110.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl110.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl110.Location = New System.Drawing.Point(84, 127)
        Me.LabelControl110.Name = "LabelControl110"
        Me.LabelControl110.Size = New System.Drawing.Size(1755, 40)
        Me.LabelControl110.TabIndex = 1875
        Me.LabelControl110.Text = "(4) - Código de Cliente Genérico para Crear Pedidos Desde Eventos Activos"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.Location = New System.Drawing.Point(84, 97)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1755, 30)
        Me.LabelControl2.TabIndex = 1873
        Me.LabelControl2.Text = "(3) - Días de duración del Evento por defecto. (Fecha de Devolución + Días)"
        '
        'chkCalgoogleTipEvento
        '
        Me.chkCalgoogleTipEvento.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkCalgoogleTipEvento.Location = New System.Drawing.Point(84, 67)
        Me.chkCalgoogleTipEvento.Name = "chkCalgoogleTipEvento"
        Me.chkCalgoogleTipEvento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalgoogleTipEvento.Properties.Appearance.Options.UseFont = True
        Me.chkCalgoogleTipEvento.Properties.AutoHeight = False
        Me.chkCalgoogleTipEvento.Properties.AutoWidth = True
        Me.chkCalgoogleTipEvento.Properties.Caption = "(2) - Utilizar Calendario Google Asociado a los Tipos de Eventos"
        Me.chkCalgoogleTipEvento.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCalgoogleTipEvento.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkCalgoogleTipEvento.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkCalgoogleTipEvento.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCalgoogleTipEvento.Size = New System.Drawing.Size(1755, 30)
        Me.chkCalgoogleTipEvento.TabIndex = 1783
        '
        'chkIgualarFecCrmDoc
        '
        Me.chkIgualarFecCrmDoc.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkIgualarFecCrmDoc.Location = New System.Drawing.Point(84, 37)
        Me.chkIgualarFecCrmDoc.Name = "chkIgualarFecCrmDoc"
        Me.chkIgualarFecCrmDoc.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIgualarFecCrmDoc.Properties.Appearance.Options.UseFont = True
        Me.chkIgualarFecCrmDoc.Properties.AutoHeight = False
        Me.chkIgualarFecCrmDoc.Properties.AutoWidth = True
        Me.chkIgualarFecCrmDoc.Properties.Caption = "(1) - Preguntar si se Igualan las Fechas de Inicio y Fin del C.R.M. en los Docume" &
    "ntos Vinculados Manualmente"
        Me.chkIgualarFecCrmDoc.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkIgualarFecCrmDoc.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkIgualarFecCrmDoc.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkIgualarFecCrmDoc.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkIgualarFecCrmDoc.Size = New System.Drawing.Size(1755, 30)
        Me.chkIgualarFecCrmDoc.TabIndex = 1782
        '
        'LabelControl100
        '
        Me.LabelControl100.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl100.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl100.Appearance.Options.UseFont = True
        Me.LabelControl100.Appearance.Options.UseForeColor = True
        Me.LabelControl100.Appearance.Options.UseTextOptions = True
        Me.LabelControl100.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl100.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl100.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl100.Location = New System.Drawing.Point(0, 37)
        Me.LabelControl100.Name = "LabelControl100"
        Me.LabelControl100.Size = New System.Drawing.Size(84, 794)
        Me.LabelControl100.TabIndex = 1871
        '
        'LabelControl109
        '
        Me.LabelControl109.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.LabelControl109.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.LabelControl109.Appearance.Options.UseFont = True
        Me.LabelControl109.Appearance.Options.UseForeColor = True
        Me.LabelControl109.Appearance.Options.UseTextOptions = True
        Me.LabelControl109.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl109.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl109.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl109.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl109.Name = "LabelControl109"
        Me.LabelControl109.Size = New System.Drawing.Size(1839, 37)
        Me.LabelControl109.TabIndex = 1872
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.TileNavPane1)
        Me.PanelControl2.Controls.Add(Me.LabelControl174)
        Me.PanelControl2.Controls.Add(Me.LabelControl179)
        Me.PanelControl2.Controls.Add(Me.LabelControl180)
        Me.PanelControl2.Controls.Add(Me.LabelControl181)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1839, 64)
        Me.PanelControl2.TabIndex = 1741
        '
        'TileNavPane1
        '
        Me.TileNavPane1.BackColor = System.Drawing.Color.White
        Me.TileNavPane1.Buttons.Add(Me.nbGuardar)
        Me.TileNavPane1.DefaultCategory.Name = "TileNavCategory1"
        Me.TileNavPane1.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane1.Location = New System.Drawing.Point(1421, 12)
        Me.TileNavPane1.Name = "TileNavPane1"
        Me.TileNavPane1.Size = New System.Drawing.Size(204, 36)
        Me.TileNavPane1.TabIndex = 2286
        Me.TileNavPane1.Text = "1"
        '
        'nbGuardar
        '
        Me.nbGuardar.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbGuardar.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbGuardar.Appearance.Options.UseFont = True
        Me.nbGuardar.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbGuardar.AppearanceDisabled.Options.UseFont = True
        Me.nbGuardar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbGuardar.AppearanceHovered.Options.UseFont = True
        Me.nbGuardar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbGuardar.AppearanceSelected.Options.UseFont = True
    End Sub

End Class
