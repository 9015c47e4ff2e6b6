Partial Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        txtDtoVentasSF.Properties.Appearance.Options.UseFont = True
        txtDtoVentasSF.Properties.AutoHeight = False
        txtDtoVentasSF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDtoVentasSF.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtDtoVentasSF.Size = New System.Drawing.Size(104, 36)
        txtDtoVentasSF.TabIndex = 3
        txtDtoComprasSF.EditValue = "                     "
        txtDtoComprasSF.EnterMoveNextControl = True
        txtDtoComprasSF.Location = New System.Drawing.Point(494, 0)
        txtDtoComprasSF.Name = "txtDtoComprasSF"
        txtDtoComprasSF.Properties.AccessibleName = "Porcentaje"
        txtDtoComprasSF.Properties.AdvancedModeOptions.Label = "% Dto. Compras:"
        txtDtoComprasSF.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDtoComprasSF.Properties.Appearance.Options.UseFont = True
        txtDtoComprasSF.Properties.AutoHeight = False
        txtDtoComprasSF.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDtoComprasSF.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtDtoComprasSF.Size = New System.Drawing.Size(108, 36)
        txtDtoComprasSF.TabIndex = 2
        txtDescriSubFamilia.EnterMoveNextControl = True
        txtDescriSubFamilia.Location = New System.Drawing.Point(109, 0)
        txtDescriSubFamilia.Name = "txtDescriSubFamilia"
        txtDescriSubFamilia.Properties.AdvancedModeOptions.Label = "Descripción:"
        txtDescriSubFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDescriSubFamilia.Properties.Appearance.Options.UseFont = True
        txtDescriSubFamilia.Properties.AutoHeight = False
        txtDescriSubFamilia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDescriSubFamilia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtDescriSubFamilia.Size = New System.Drawing.Size(384, 36)
        txtDescriSubFamilia.TabIndex = 1
        txtCodigoSubFamilia.EnterMoveNextControl = True
        txtCodigoSubFamilia.Location = New System.Drawing.Point(0, 0)
        txtCodigoSubFamilia.Name = "txtCodigoSubFamilia"
        txtCodigoSubFamilia.Properties.AccessibleName = ""
        txtCodigoSubFamilia.Properties.AdvancedModeOptions.Label = "Código:"
        txtCodigoSubFamilia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigoSubFamilia.Properties.Appearance.Options.UseFont = True
        txtCodigoSubFamilia.Properties.AutoHeight = False
        txtCodigoSubFamilia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodigoSubFamilia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtCodigoSubFamilia.Size = New System.Drawing.Size(108, 36)
        txtCodigoSubFamilia.TabIndex = 0
        GroupControlAR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlAR.Controls.Add(Me.txtReferenciaAlias)
        GroupControlAR.Controls.Add(Me.txtAlias)
        GroupControlAR.Controls.Add(Me.txtIDAlias)
        GroupControlAR.Location = New System.Drawing.Point(1169, 488)
        GroupControlAR.Name = "GroupControlAR"
        GroupControlAR.Size = New System.Drawing.Size(44, 36)
        GroupControlAR.TabIndex = 1741
        GroupControlAR.Visible = False
        txtReferenciaAlias.Enabled = False
        txtReferenciaAlias.Location = New System.Drawing.Point(325, 0)
        txtReferenciaAlias.Name = "txtReferenciaAlias"
        txtReferenciaAlias.Properties.AdvancedModeOptions.Label = "Referencia:"
        txtReferenciaAlias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtReferenciaAlias.Properties.Appearance.Options.UseFont = True
        txtReferenciaAlias.Properties.AutoHeight = False
        txtReferenciaAlias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtReferenciaAlias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtReferenciaAlias.Size = New System.Drawing.Size(210, 36)
        txtReferenciaAlias.TabIndex = 2
        txtAlias.EnterMoveNextControl = True
        txtAlias.Location = New System.Drawing.Point(63, 0)
        txtAlias.Name = "txtAlias"
        txtAlias.Properties.AdvancedModeOptions.Label = "Alias:"
        txtAlias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtAlias.Properties.Appearance.Options.UseFont = True
        txtAlias.Properties.AutoHeight = False
        txtAlias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtAlias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtAlias.Size = New System.Drawing.Size(261, 36)
        txtAlias.TabIndex = 1
        txtIDAlias.EnterMoveNextControl = True
        txtIDAlias.Location = New System.Drawing.Point(0, 0)
        txtIDAlias.Name = "txtIDAlias"
        txtIDAlias.Properties.AdvancedModeOptions.Label = "ID:"
        txtIDAlias.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtIDAlias.Properties.Appearance.Options.UseFont = True
        txtIDAlias.Properties.AutoHeight = False
        txtIDAlias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtIDAlias.Properties.ReadOnly = True
        txtIDAlias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtIDAlias.Size = New System.Drawing.Size(62, 36)
        txtIDAlias.TabIndex = 0
        GroupControlSubCuentas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlSubCuentas.Controls.Add(Me.chkControlGastos)
        GroupControlSubCuentas.Controls.Add(Me.chkNoEditar)
        GroupControlSubCuentas.Controls.Add(Me.txtDescriGrupoSubCta)
        GroupControlSubCuentas.Controls.Add(Me.txtGrupoSubCta)
        GroupControlSubCuentas.Controls.Add(Me.txtEpigrafeSubCta)
        GroupControlSubCuentas.Controls.Add(Me.txtTituloSubCta)
        GroupControlSubCuentas.Controls.Add(Me.txtCodigoSubCta)
        GroupControlSubCuentas.Location = New System.Drawing.Point(1180, 557)
        GroupControlSubCuentas.Name = "GroupControlSubCuentas"
        GroupControlSubCuentas.Size = New System.Drawing.Size(44, 36)
        GroupControlSubCuentas.TabIndex = 1746
        GroupControlSubCuentas.Visible = False
        chkControlGastos.Location = New System.Drawing.Point(93, 146)
        chkControlGastos.Name = "chkControlGastos"
        chkControlGastos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkControlGastos.Properties.Appearance.Options.UseFont = True
        chkControlGastos.Properties.Caption = "Control Gastos"
        chkControlGastos.Size = New System.Drawing.Size(114, 22)
        chkControlGastos.TabIndex = 6
        chkControlGastos.Visible = False
        chkNoEditar.EnterMoveNextControl = True
        chkNoEditar.Location = New System.Drawing.Point(239, 146)
        chkNoEditar.Name = "chkNoEditar"
        chkNoEditar.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkNoEditar.Properties.Appearance.Options.UseFont = True
        chkNoEditar.Properties.Caption = "No Editar"
        chkNoEditar.Size = New System.Drawing.Size(87, 22)
        chkNoEditar.TabIndex = 2
        chkNoEditar.Visible = False
        txtDescriGrupoSubCta.EnterMoveNextControl = True
        txtDescriGrupoSubCta.Location = New System.Drawing.Point(237, 93)
        txtDescriGrupoSubCta.Name = "txtDescriGrupoSubCta"
        txtDescriGrupoSubCta.Properties.AdvancedModeOptions.Label = "Descripción del Grupo:"
        txtDescriGrupoSubCta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDescriGrupoSubCta.Properties.Appearance.Options.UseFont = True
        txtDescriGrupoSubCta.Properties.AutoHeight = False
        txtDescriGrupoSubCta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDescriGrupoSubCta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtDescriGrupoSubCta.Size = New System.Drawing.Size(511, 36)
        txtDescriGrupoSubCta.TabIndex = 5
        txtDescriGrupoSubCta.Visible = False
        txtGrupoSubCta.EnterMoveNextControl = True
        txtGrupoSubCta.Location = New System.Drawing.Point(127, 93)
        txtGrupoSubCta.Name = "txtGrupoSubCta"
        txtGrupoSubCta.Properties.AdvancedModeOptions.Label = "Grupo:"
        txtGrupoSubCta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtGrupoSubCta.Properties.Appearance.Options.UseFont = True
        txtGrupoSubCta.Properties.AutoHeight = False
        txtGrupoSubCta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtGrupoSubCta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtGrupoSubCta.Size = New System.Drawing.Size(104, 36)
        txtGrupoSubCta.TabIndex = 4
        txtGrupoSubCta.Visible = False
        txtEpigrafeSubCta.EditValue = "                     "
        txtEpigrafeSubCta.EnterMoveNextControl = True
        txtEpigrafeSubCta.Location = New System.Drawing.Point(16, 93)
        txtEpigrafeSubCta.Name = "txtEpigrafeSubCta"
        txtEpigrafeSubCta.Properties.AdvancedModeOptions.Label = "Epígrafe:"
        txtEpigrafeSubCta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtEpigrafeSubCta.Properties.Appearance.Options.UseFont = True
        txtEpigrafeSubCta.Properties.AutoHeight = False
        txtEpigrafeSubCta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtEpigrafeSubCta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtEpigrafeSubCta.Size = New System.Drawing.Size(108, 36)
        txtEpigrafeSubCta.TabIndex = 3
        txtEpigrafeSubCta.Visible = False
        txtTituloSubCta.EnterMoveNextControl = True
        txtTituloSubCta.Location = New System.Drawing.Point(102, 0)
        txtTituloSubCta.Name = "txtTituloSubCta"
        txtTituloSubCta.Properties.AdvancedModeOptions.Label = "Título:"
        txtTituloSubCta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtTituloSubCta.Properties.Appearance.Options.UseFont = True
        txtTituloSubCta.Properties.AutoHeight = False
        txtTituloSubCta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTituloSubCta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtTituloSubCta.Size = New System.Drawing.Size(365, 36)
        txtTituloSubCta.TabIndex = 1
        txtCodigoSubCta.EnterMoveNextControl = True
        txtCodigoSubCta.Location = New System.Drawing.Point(0, 0)
        txtCodigoSubCta.Name = "txtCodigoSubCta"
        txtCodigoSubCta.Properties.AdvancedModeOptions.Label = "Cuenta:"
        txtCodigoSubCta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigoSubCta.Properties.Appearance.Options.UseFont = True
        txtCodigoSubCta.Properties.AutoHeight = False
        txtCodigoSubCta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodigoSubCta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtCodigoSubCta.Size = New System.Drawing.Size(101, 36)
        txtCodigoSubCta.TabIndex = 0
        GroupControlFPNo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlFPNo.Controls.Add(Me.txtAImporte)
        GroupControlFPNo.Controls.Add(Me.txtDeImporte)
        GroupControlFPNo.Controls.Add(Me.txtTipoFPNo)
        GroupControlFPNo.Controls.Add(Me.txtCodigoFPNo)
        GroupControlFPNo.Controls.Add(Me.txtNombreFPNo)
        GroupControlFPNo.Controls.Add(Me.txtFormaPagoNo)
        GroupControlFPNo.Controls.Add(Me.txtIDFPNo)
        GroupControlFPNo.Location = New System.Drawing.Point(998, 563)
        GroupControlFPNo.Name = "GroupControlFPNo"
        GroupControlFPNo.Size = New System.Drawing.Size(44, 36)
        GroupControlFPNo.TabIndex = 1742
        GroupControlFPNo.Visible = False
        txtAImporte.Location = New System.Drawing.Point(864, 0)
        txtAImporte.Name = "txtAImporte"
        txtAImporte.Properties.AdvancedModeOptions.Label = "A Importe:"
        txtAImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtAImporte.Properties.Appearance.Options.UseFont = True
        txtAImporte.Properties.AutoHeight = False
        txtAImporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtAImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtAImporte.Size = New System.Drawing.Size(108, 36)
        txtAImporte.TabIndex = 21
        txtDeImporte.EnterMoveNextControl = True
        txtDeImporte.Location = New System.Drawing.Point(755, 0)
        txtDeImporte.Name = "txtDeImporte"
        txtDeImporte.Properties.AdvancedModeOptions.Label = "De Importe:"
        txtDeImporte.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtDeImporte.Properties.Appearance.Options.UseFont = True
        txtDeImporte.Properties.AutoHeight = False
        txtDeImporte.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDeImporte.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtDeImporte.Size = New System.Drawing.Size(108, 36)
        txtDeImporte.TabIndex = 20
        txtTipoFPNo.EnterMoveNextControl = True
        txtTipoFPNo.Location = New System.Drawing.Point(636, 0)
        txtTipoFPNo.Name = "txtTipoFPNo"
        txtTipoFPNo.Properties.AdvancedModeOptions.Label = "Tipo:"
        txtTipoFPNo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtTipoFPNo.Properties.Appearance.Options.UseFont = True
        txtTipoFPNo.Properties.AutoHeight = False
        txtTipoFPNo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTipoFPNo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtTipoFPNo.Size = New System.Drawing.Size(118, 36)
        txtTipoFPNo.TabIndex = 19
        txtCodigoFPNo.EditValue = "                     "
        txtCodigoFPNo.EnterMoveNextControl = True
        txtCodigoFPNo.Location = New System.Drawing.Point(550, 0)
        txtCodigoFPNo.Name = "txtCodigoFPNo"
        txtCodigoFPNo.Properties.AdvancedModeOptions.Label = "Código:"
        txtCodigoFPNo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigoFPNo.Properties.Appearance.Options.UseFont = True
        txtCodigoFPNo.Properties.AutoHeight = False
        txtCodigoFPNo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodigoFPNo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtCodigoFPNo.Size = New System.Drawing.Size(85, 36)
        txtCodigoFPNo.TabIndex = 18
        txtNombreFPNo.EnterMoveNextControl = True
        txtNombreFPNo.Location = New System.Drawing.Point(182, 0)
        txtNombreFPNo.Name = "txtNombreFPNo"
        txtNombreFPNo.Properties.AdvancedModeOptions.Label = "Nombre:"
        txtNombreFPNo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtNombreFPNo.Properties.Appearance.Options.UseFont = True
        txtNombreFPNo.Properties.AutoHeight = False
        txtNombreFPNo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNombreFPNo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtNombreFPNo.Size = New System.Drawing.Size(367, 36)
        txtNombreFPNo.TabIndex = 17
        txtFormaPagoNo.EnterMoveNextControl = True
        txtFormaPagoNo.Location = New System.Drawing.Point(63, 0)
        txtFormaPagoNo.Name = "txtFormaPagoNo"
        txtFormaPagoNo.Properties.AdvancedModeOptions.Label = "Forma de Pago:"
        txtFormaPagoNo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtFormaPagoNo.Properties.Appearance.Options.UseFont = True
        txtFormaPagoNo.Properties.AutoHeight = False
        txtFormaPagoNo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtFormaPagoNo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtFormaPagoNo.Size = New System.Drawing.Size(118, 36)
        txtFormaPagoNo.TabIndex = 16
        txtIDFPNo.EnterMoveNextControl = True
        txtIDFPNo.Location = New System.Drawing.Point(0, 0)
        txtIDFPNo.Name = "txtIDFPNo"
        txtIDFPNo.Properties.AdvancedModeOptions.Label = "ID:"
        txtIDFPNo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtIDFPNo.Properties.Appearance.Options.UseFont = True
        txtIDFPNo.Properties.AutoHeight = False
        txtIDFPNo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtIDFPNo.Properties.ReadOnly = True
        txtIDFPNo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtIDFPNo.Size = New System.Drawing.Size(62, 36)
        txtIDFPNo.TabIndex = 15
        GroupControlFP.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlFP.Controls.Add(Me.LabelControl93)
        GroupControlFP.Controls.Add(Me.txtNotasFP)
        GroupControlFP.Controls.Add(Me.chkNoVto)
        GroupControlFP.Controls.Add(Me.LabelControl7)
        GroupControlFP.Controls.Add(Me.txtMaxGC)
        GroupControlFP.Controls.Add(Me.LabelControl8)
        GroupControlFP.Controls.Add(Me.txtMinGC)
        GroupControlFP.Controls.Add(Me.LabelControl9)
        GroupControlFP.Controls.Add(Me.txtPorGC)
        GroupControlFP.Controls.Add(Me.LabelControl1)
        GroupControlFP.Controls.Add(Me.txtInterVto)
        GroupControlFP.Controls.Add(Me.LabelControl2)
        GroupControlFP.Controls.Add(Me.txt1Vto)
        GroupControlFP.Controls.Add(Me.LabelControl3)
        GroupControlFP.Controls.Add(Me.txtNVto)
        GroupControlFP.Controls.Add(Me.txtNomFp)
        GroupControlFP.Controls.Add(Me.txtCodigoFP)
        GroupControlFP.Location = New System.Drawing.Point(496, 511)
        GroupControlFP.Name = "GroupControlFP"
        GroupControlFP.Size = New System.Drawing.Size(44, 36)
        GroupControlFP.TabIndex = 1738
        GroupControlFP.Visible = False
        LabelControl93.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl93.Appearance.Options.UseFont = True
        LabelControl93.Location = New System.Drawing.Point(311, 206)
        LabelControl93.Name = "LabelControl93"
        LabelControl93.Size = New System.Drawing.Size(31, 15)
        LabelControl93.TabIndex = 18
        LabelControl93.Text = "Notas"
        LabelControl93.Visible = False
        txtNotasFP.Location = New System.Drawing.Point(303, 196)
        txtNotasFP.Name = "txtNotasFP"
        txtNotasFP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtNotasFP.Properties.Appearance.Options.UseFont = True
        txtNotasFP.Properties.AutoHeight = False
        txtNotasFP.Size = New System.Drawing.Size(143, 36)
        txtNotasFP.TabIndex = 9
        txtNotasFP.Visible = False
        chkNoVto.EnterMoveNextControl = True
        chkNoVto.Location = New System.Drawing.Point(452, 8)
        chkNoVto.Name = "chkNoVto"
        chkNoVto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        chkNoVto.Properties.Appearance.Options.UseFont = True
        chkNoVto.Properties.Caption = "No Generar Vencimientos"
        chkNoVto.Size = New System.Drawing.Size(168, 22)
        chkNoVto.TabIndex = 8
        LabelControl7.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl7.Appearance.Options.UseFont = True
        LabelControl7.Location = New System.Drawing.Point(234, 179)
        LabelControl7.Name = "LabelControl7"
        LabelControl7.Size = New System.Drawing.Size(41, 15)
        LabelControl7.TabIndex = 15
        LabelControl7.Text = "Max GC"
        LabelControl7.Visible = False
        txtMaxGC.EnterMoveNextControl = True
        txtMaxGC.Location = New System.Drawing.Point(202, 196)
        txtMaxGC.EditValue = 0
        txtMaxGC.Name = "txtMaxGC"
        txtMaxGC.Properties.AccessibleName = "Importe"
        txtMaxGC.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtMaxGC.Properties.Appearance.Options.UseFont = True
        txtMaxGC.Properties.AutoHeight = False
        txtMaxGC.Size = New System.Drawing.Size(69, 36)
        txtMaxGC.TabIndex = 7
        txtMaxGC.Visible = False
        LabelControl8.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl8.Appearance.Options.UseFont = True
        LabelControl8.Location = New System.Drawing.Point(163, 179)
        LabelControl8.Name = "LabelControl8"
        LabelControl8.Size = New System.Drawing.Size(40, 15)
        LabelControl8.TabIndex = 13
        LabelControl8.Text = "Min GC"
        LabelControl8.Visible = False
        txtMinGC.EnterMoveNextControl = True
        txtMinGC.Location = New System.Drawing.Point(127, 196)
        txtMinGC.EditValue = 0
        txtMinGC.Name = "txtMinGC"
        txtMinGC.Properties.AccessibleName = "Importe"
        txtMinGC.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtMinGC.Properties.Appearance.Options.UseFont = True
        txtMinGC.Properties.AutoHeight = False
        txtMinGC.Size = New System.Drawing.Size(69, 36)
        txtMinGC.TabIndex = 6
        txtMinGC.Visible = False
        LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl9.Appearance.Options.UseFont = True
        LabelControl9.Location = New System.Drawing.Point(93, 179)
        LabelControl9.Name = "LabelControl9"
        LabelControl9.Size = New System.Drawing.Size(29, 15)
        LabelControl9.TabIndex = 11
        LabelControl9.Text = "% GC"
        LabelControl9.Visible = False
        txtPorGC.EnterMoveNextControl = True
        txtPorGC.Location = New System.Drawing.Point(52, 196)
        txtPorGC.EditValue = 0
        txtPorGC.Name = "txtPorGC"
        txtPorGC.Properties.AccessibleName = "Porcentaje"
        txtPorGC.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPorGC.Properties.Appearance.Options.UseFont = True
        txtPorGC.Properties.AutoHeight = False
        txtPorGC.Size = New System.Drawing.Size(69, 36)
        txtPorGC.TabIndex = 5
        txtPorGC.Visible = False
        LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl1.Appearance.Options.UseFont = True
        LabelControl1.Location = New System.Drawing.Point(169, 80)
        LabelControl1.Name = "LabelControl1"
        LabelControl1.Size = New System.Drawing.Size(70, 15)
        LabelControl1.TabIndex = 9
        LabelControl1.Text = "Nº Inter Vtos."
        txtInterVto.EnterMoveNextControl = True
        txtInterVto.Location = New System.Drawing.Point(165, 97)
        txtInterVto.EditValue = 0
        txtInterVto.Name = "txtInterVto"
        txtInterVto.Properties.AccessibleName = "Entero"
        txtInterVto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtInterVto.Properties.Appearance.Options.UseFont = True
        txtInterVto.Properties.AutoHeight = False
        txtInterVto.Size = New System.Drawing.Size(69, 36)
        txtInterVto.TabIndex = 4
        LabelControl2.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl2.Appearance.Options.UseFont = True
        LabelControl2.Location = New System.Drawing.Point(107, 80)
        LabelControl2.Name = "LabelControl2"
        LabelControl2.Size = New System.Drawing.Size(57, 15)
        LabelControl2.TabIndex = 7
        LabelControl2.Text = "Nº 1er Vto."
        txt1Vto.EnterMoveNextControl = True
        txt1Vto.Location = New System.Drawing.Point(90, 97)
        txt1Vto.EditValue = 0
        txt1Vto.Name = "txt1Vto"
        txt1Vto.Properties.AccessibleName = "Entero"
        txt1Vto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txt1Vto.Properties.Appearance.Options.UseFont = True
        txt1Vto.Properties.AutoHeight = False
        txt1Vto.Size = New System.Drawing.Size(69, 36)
        txt1Vto.TabIndex = 3
        LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        LabelControl3.Appearance.Options.UseFont = True
        LabelControl3.Location = New System.Drawing.Point(16, 80)
        LabelControl3.Name = "LabelControl3"
        LabelControl3.Size = New System.Drawing.Size(40, 15)
        LabelControl3.TabIndex = 5
        LabelControl3.Text = "Nº Vtos"
        txtNVto.EnterMoveNextControl = True
        txtNVto.Location = New System.Drawing.Point(16, 97)
        txtNVto.EditValue = 0
        txtNVto.Name = "txtNVto"
        txtNVto.Properties.AccessibleName = "Entero"
        txtNVto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtNVto.Properties.Appearance.Options.UseFont = True
        txtNVto.Properties.AutoHeight = False
        txtNVto.Size = New System.Drawing.Size(69, 36)
        txtNVto.TabIndex = 2
        txtNomFp.EnterMoveNextControl = True
        txtNomFp.Location = New System.Drawing.Point(86, 0)
        txtNomFp.Name = "txtNomFp"
        txtNomFp.Properties.AdvancedModeOptions.Label = "Descripción:"
        txtNomFp.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtNomFp.Properties.Appearance.Options.UseFont = True
        txtNomFp.Properties.AutoHeight = False
        txtNomFp.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNomFp.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtNomFp.Size = New System.Drawing.Size(360, 36)
        txtNomFp.TabIndex = 1
        txtCodigoFP.EnterMoveNextControl = True
        txtCodigoFP.Location = New System.Drawing.Point(0, 0)
        txtCodigoFP.Name = "txtCodigoFP"
        txtCodigoFP.Properties.AccessibleName = "Entero"
        txtCodigoFP.Properties.AdvancedModeOptions.Label = "Código:"
        txtCodigoFP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigoFP.Properties.Appearance.Options.UseFont = True
        txtCodigoFP.Properties.AutoHeight = False
        txtCodigoFP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodigoFP.Properties.ReadOnly = True
        txtCodigoFP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtCodigoFP.Size = New System.Drawing.Size(85, 36)
        txtCodigoFP.TabIndex = 0
        GroupControlCP.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlCP.Controls.Add(Me.txtPais)
        GroupControlCP.Controls.Add(Me.txtProvincia)
        GroupControlCP.Controls.Add(Me.txtPoblacion)
        GroupControlCP.Controls.Add(Me.txtCodigoP)
        GroupControlCP.Controls.Add(Me.txtID)
        GroupControlCP.Location = New System.Drawing.Point(1162, 400)
        GroupControlCP.Name = "GroupControlCP"
        GroupControlCP.Size = New System.Drawing.Size(44, 36)
        GroupControlCP.TabIndex = 1736
        GroupControlCP.Visible = False
        txtPais.Location = New System.Drawing.Point(731, 0)
        txtPais.Name = "txtPais"
        txtPais.Properties.AdvancedModeOptions.Label = "País:"
        txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPais.Properties.Appearance.Options.UseFont = True
        txtPais.Properties.AutoHeight = False
        txtPais.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPais.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtPais.Size = New System.Drawing.Size(131, 36)
        txtPais.TabIndex = 26
        txtProvincia.EnterMoveNextControl = True
        txtProvincia.Location = New System.Drawing.Point(509, 0)
        txtProvincia.Name = "txtProvincia"
        txtProvincia.Properties.AdvancedModeOptions.Label = "Provincia:"
        txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtProvincia.Properties.Appearance.Options.UseFont = True
        txtProvincia.Properties.AutoHeight = False
        txtProvincia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtProvincia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtProvincia.Size = New System.Drawing.Size(221, 36)
        txtProvincia.TabIndex = 25
        txtPoblacion.EnterMoveNextControl = True
        txtPoblacion.Location = New System.Drawing.Point(185, 0)
        txtPoblacion.Name = "txtPoblacion"
        txtPoblacion.Properties.AdvancedModeOptions.Label = "Población:"
        txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPoblacion.Properties.Appearance.Options.UseFont = True
        txtPoblacion.Properties.AutoHeight = False
        txtPoblacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPoblacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtPoblacion.Size = New System.Drawing.Size(323, 36)
        txtPoblacion.TabIndex = 24
        txtCodigoP.EnterMoveNextControl = True
        txtCodigoP.Location = New System.Drawing.Point(86, 0)
        txtCodigoP.Name = "txtCodigoP"
        txtCodigoP.Properties.AdvancedModeOptions.Label = "Código:"
        txtCodigoP.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCodigoP.Properties.Appearance.Options.UseFont = True
        txtCodigoP.Properties.AutoHeight = False
        txtCodigoP.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodigoP.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtCodigoP.Size = New System.Drawing.Size(98, 36)
        txtCodigoP.TabIndex = 23
        txtID.Enabled = False
        txtID.EnterMoveNextControl = True
        txtID.Location = New System.Drawing.Point(0, 0)
        txtID.Name = "txtID"
        txtID.Properties.AdvancedModeOptions.Label = "ID:"
        txtID.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtID.Properties.Appearance.Options.UseFont = True
        txtID.Properties.AutoHeight = False
        txtID.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtID.Properties.ReadOnly = True
        txtID.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtID.Size = New System.Drawing.Size(62, 36)
        txtID.TabIndex = 22
        GroupControlAP.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlAP.Controls.Add(Me.slueProveedorHisto)
        GroupControlAP.Controls.Add(Me.dtpFecEntrada)
        GroupControlAP.Controls.Add(Me.txtCosteNeto)
        GroupControlAP.Controls.Add(Me.txtPorDto)
        GroupControlAP.Controls.Add(Me.txtPrecioCoste)
        GroupControlAP.Controls.Add(Me.txtRefeAP)
        GroupControlAP.Controls.Add(Me.txtIDAP)
        GroupControlAP.Location = New System.Drawing.Point(624, 665)
        GroupControlAP.Name = "GroupControlAP"
        GroupControlAP.Size = New System.Drawing.Size(44, 36)
        GroupControlAP.TabIndex = 1743
        GroupControlAP.Visible = False
        slueProveedorHisto.EditValue = " "
        slueProveedorHisto.Location = New System.Drawing.Point(86, 0)
        slueProveedorHisto.Name = "slueProveedorHisto"
        slueProveedorHisto.Properties.AdvancedModeOptions.Label = "Proveedor:"
        slueProveedorHisto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        slueProveedorHisto.Properties.Appearance.Options.UseFont = True
        slueProveedorHisto.Properties.AutoHeight = False
        slueProveedorHisto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        slueProveedorHisto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        slueProveedorHisto.Properties.NullText = ""
        slueProveedorHisto.Properties.PopupView = Me.slueProveedorHistoView
        slueProveedorHisto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        slueProveedorHisto.Size = New System.Drawing.Size(359, 36)
        slueProveedorHisto.TabIndex = 1339
        slueProveedorHisto.ToolTip = "Nombre"
        slueProveedorHistoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        slueProveedorHistoView.Name = "slueProveedorHistoView"
        slueProveedorHistoView.OptionsSelection.EnableAppearanceFocusedCell = False
        slueProveedorHistoView.OptionsView.ShowGroupPanel = False
        dtpFecEntrada.EditValue = Nothing
        dtpFecEntrada.EnterMoveNextControl = True
        dtpFecEntrada.Location = New System.Drawing.Point(816, 0)
        dtpFecEntrada.Name = "dtpFecEntrada"
        dtpFecEntrada.Properties.AdvancedModeOptions.Label = "Entrada:"
        dtpFecEntrada.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        dtpFecEntrada.Properties.Appearance.Options.UseFont = True
        dtpFecEntrada.Properties.AutoHeight = False
        dtpFecEntrada.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        dtpFecEntrada.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpFecEntrada.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        dtpFecEntrada.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        dtpFecEntrada.Size = New System.Drawing.Size(101, 36)
        dtpFecEntrada.TabIndex = 2
        dtpFecEntrada.Visible = False
        txtCosteNeto.Location = New System.Drawing.Point(446, 0)
        txtCosteNeto.Name = "txtCosteNeto"
        txtCosteNeto.Properties.AdvancedModeOptions.Label = "Precio Coste:"
        txtCosteNeto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtCosteNeto.Properties.Appearance.Options.UseFont = True
        txtCosteNeto.Properties.AutoHeight = False
        txtCosteNeto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCosteNeto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtCosteNeto.Size = New System.Drawing.Size(101, 36)
        txtCosteNeto.TabIndex = 7
        txtPorDto.EnterMoveNextControl = True
        txtPorDto.Location = New System.Drawing.Point(634, 0)
        txtPorDto.Name = "txtPorDto"
        txtPorDto.Properties.AdvancedModeOptions.Label = "% Dto.:"
        txtPorDto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        txtPorDto.Properties.Appearance.Options.UseFont = True
        txtPorDto.Properties.AutoHeight = False
        txtPorDto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPorDto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.True
        txtPorDto.Size = New System.Drawing.Size(62, 36)
        txtPorDto.TabIndex = 6
        txtPorDto.Visible = False
        txtPrecioCoste.EnterMoveNextControl = True
    End Sub

End Class
