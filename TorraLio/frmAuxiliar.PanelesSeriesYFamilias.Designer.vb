Partial Class frmAuxiliar
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        txtCategoria.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCategoria.Size = New Size(492, 36)
        txtCategoria.TabIndex = 1
        ' 
        ' txtIDCategoria
        ' 
        txtIDCategoria.Enabled = False
        txtIDCategoria.EnterMoveNextControl = True
        txtIDCategoria.Location = New Point(0, 0)
        txtIDCategoria.Name = "txtIDCategoria"
        txtIDCategoria.Properties.AdvancedModeOptions.Label = "ID:"
        txtIDCategoria.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtIDCategoria.Properties.Appearance.Options.UseFont = True
        txtIDCategoria.Properties.AutoHeight = False
        txtIDCategoria.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtIDCategoria.Properties.ReadOnly = True
        txtIDCategoria.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtIDCategoria.Size = New Size(62, 36)
        txtIDCategoria.TabIndex = 0
        ' 
        ' GroupControlSeries
        ' 
        GroupControlSeries.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlSeries.Controls.Add(chkAlquiler)
        GroupControlSeries.Controls.Add(txtDescriSeries)
        GroupControlSeries.Controls.Add(txtCodigoSeries)
        GroupControlSeries.Location = New Point(994, 352)
        GroupControlSeries.Name = "GroupControlSeries"
        GroupControlSeries.Size = New Size(44, 36)
        GroupControlSeries.TabIndex = 1745
        GroupControlSeries.Visible = False
        ' 
        ' chkAlquiler
        ' 
        chkAlquiler.EnterMoveNextControl = True
        chkAlquiler.Location = New Point(567, 8)
        chkAlquiler.Name = "chkAlquiler"
        chkAlquiler.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        chkAlquiler.Properties.Appearance.Options.UseFont = True
        chkAlquiler.Properties.Caption = "Alquiler"
        chkAlquiler.Size = New Size(83, 22)
        chkAlquiler.TabIndex = 2
        ' 
        ' txtDescriSeries
        ' 
        txtDescriSeries.EnterMoveNextControl = True
        txtDescriSeries.Location = New Point(60, 0)
        txtDescriSeries.Name = "txtDescriSeries"
        txtDescriSeries.Properties.AdvancedModeOptions.Label = "Descripción:"
        txtDescriSeries.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtDescriSeries.Properties.Appearance.Options.UseFont = True
        txtDescriSeries.Properties.AutoHeight = False
        txtDescriSeries.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDescriSeries.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDescriSeries.Size = New Size(491, 36)
        txtDescriSeries.TabIndex = 1
        ' 
        ' txtCodigoSeries
        ' 
        txtCodigoSeries.EnterMoveNextControl = True
        txtCodigoSeries.Location = New Point(0, 0)
        txtCodigoSeries.Name = "txtCodigoSeries"
        txtCodigoSeries.Properties.AdvancedModeOptions.Label = "Serie:"
        txtCodigoSeries.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtCodigoSeries.Properties.Appearance.Options.UseFont = True
        txtCodigoSeries.Properties.AutoHeight = False
        txtCodigoSeries.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodigoSeries.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCodigoSeries.Size = New Size(59, 36)
        txtCodigoSeries.TabIndex = 0
        ' 
        ' GroupControlAlma
        ' 
        GroupControlAlma.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlAlma.Controls.Add(txtCdAlmcenAlma)
        GroupControlAlma.Controls.Add(txtNombreAlma)
        GroupControlAlma.Location = New Point(624, 593)
        GroupControlAlma.Name = "GroupControlAlma"
        GroupControlAlma.Size = New Size(44, 36)
        GroupControlAlma.TabIndex = 1757
        GroupControlAlma.Visible = False
        ' 
        ' txtCdAlmcenAlma
        ' 
        txtCdAlmcenAlma.EditValue = 0
        txtCdAlmcenAlma.Enabled = False
        txtCdAlmcenAlma.EnterMoveNextControl = True
        txtCdAlmcenAlma.Location = New Point(0, 0)
        txtCdAlmcenAlma.Name = "txtCdAlmcenAlma"
        txtCdAlmcenAlma.Properties.AccessibleName = "Entero"
        txtCdAlmcenAlma.Properties.AdvancedModeOptions.Label = "Codigo:"
        txtCdAlmcenAlma.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtCdAlmcenAlma.Properties.Appearance.Options.UseFont = True
        txtCdAlmcenAlma.Properties.AutoHeight = False
        txtCdAlmcenAlma.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCdAlmcenAlma.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtCdAlmcenAlma.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCdAlmcenAlma.Size = New Size(63, 36)
        txtCdAlmcenAlma.TabIndex = 1308
        txtCdAlmcenAlma.Tag = "numCdAlmacen"
        txtCdAlmcenAlma.ToolTipTitle = "Código"
        ' 
        ' txtNombreAlma
        ' 
        txtNombreAlma.EditValue = ""
        txtNombreAlma.EnterMoveNextControl = True
        txtNombreAlma.Location = New Point(64, 0)
        txtNombreAlma.Name = "txtNombreAlma"
        txtNombreAlma.Properties.AdvancedModeOptions.Label = "Nombre Almacén:"
        txtNombreAlma.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtNombreAlma.Properties.Appearance.Options.UseFont = True
        txtNombreAlma.Properties.AutoHeight = False
        txtNombreAlma.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNombreAlma.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNombreAlma.Size = New Size(394, 36)
        txtNombreAlma.TabIndex = 1325
        txtNombreAlma.Tag = "strNomAlmacen"
        txtNombreAlma.ToolTipTitle = "Nombre Almacén"
        ' 
        ' GroupControlFamilias
        ' 
        GroupControlFamilias.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlFamilias.Controls.Add(chkImagenSi)
        GroupControlFamilias.Controls.Add(chkNoDtoP)
        GroupControlFamilias.Controls.Add(txtDtoVentas)
        GroupControlFamilias.Controls.Add(txtRutaImagen)
        GroupControlFamilias.Controls.Add(txtDtoCompras)
        GroupControlFamilias.Controls.Add(txtDescriFamilia)
        GroupControlFamilias.Controls.Add(txtCodigoFamilia)
        GroupControlFamilias.Location = New Point(949, 278)
        GroupControlFamilias.Name = "GroupControlFamilias"
        GroupControlFamilias.Size = New Size(44, 36)
        GroupControlFamilias.TabIndex = 1747
        GroupControlFamilias.Visible = False
        ' 
        ' chkImagenSi
        ' 
        chkImagenSi.Location = New Point(299, 79)
        chkImagenSi.Name = "chkImagenSi"
        chkImagenSi.Properties.Caption = "Imagen Si"
        chkImagenSi.Size = New Size(87, 22)
        chkImagenSi.TabIndex = 13
        chkImagenSi.Visible = False
        ' 
        ' chkNoDtoP
        ' 
        chkNoDtoP.EnterMoveNextControl = True
        chkNoDtoP.Location = New Point(713, 10)
        chkNoDtoP.Name = "chkNoDtoP"
        chkNoDtoP.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        chkNoDtoP.Properties.Appearance.ForeColor = Color.DimGray
        chkNoDtoP.Properties.Appearance.Options.UseFont = True
        chkNoDtoP.Properties.Appearance.Options.UseForeColor = True
        chkNoDtoP.Properties.Appearance.Options.UseTextOptions = True
        chkNoDtoP.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        chkNoDtoP.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        chkNoDtoP.Properties.AutoHeight = False
        chkNoDtoP.Properties.Caption = "No Acepta Descuento Comercial"
        chkNoDtoP.Size = New Size(214, 20)
        chkNoDtoP.TabIndex = 4
        ' 
        ' txtDtoVentas
        ' 
        txtDtoVentas.EnterMoveNextControl = True
        txtDtoVentas.Location = New Point(603, 0)
        txtDtoVentas.Name = "txtDtoVentas"
        txtDtoVentas.Properties.AccessibleName = "Porcentaje"
        txtDtoVentas.Properties.AdvancedModeOptions.Label = "% Dto. Ventas:"
        txtDtoVentas.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtDtoVentas.Properties.Appearance.Options.UseFont = True
        txtDtoVentas.Properties.AutoHeight = False
        txtDtoVentas.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDtoVentas.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDtoVentas.Size = New Size(104, 36)
        txtDtoVentas.TabIndex = 3
        ' 
        ' txtRutaImagen
        ' 
        txtRutaImagen.Location = New Point(161, 71)
        txtRutaImagen.Name = "txtRutaImagen"
        txtRutaImagen.Properties.AdvancedModeOptions.Label = "Ruta Imagen:"
        txtRutaImagen.Properties.AutoHeight = False
        txtRutaImagen.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtRutaImagen.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtRutaImagen.Size = New Size(110, 36)
        txtRutaImagen.TabIndex = 10
        txtRutaImagen.Visible = False
        ' 
        ' txtDtoCompras
        ' 
        txtDtoCompras.EditValue = "                     "
        txtDtoCompras.EnterMoveNextControl = True
        txtDtoCompras.Location = New Point(494, 0)
        txtDtoCompras.Name = "txtDtoCompras"
        txtDtoCompras.Properties.AccessibleName = "Porcentaje"
        txtDtoCompras.Properties.AdvancedModeOptions.Label = "% Dto. Compras:"
        txtDtoCompras.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtDtoCompras.Properties.Appearance.Options.UseFont = True
        txtDtoCompras.Properties.AutoHeight = False
        txtDtoCompras.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDtoCompras.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDtoCompras.Size = New Size(108, 36)
        txtDtoCompras.TabIndex = 2
        ' 
        ' txtDescriFamilia
        ' 
        txtDescriFamilia.EnterMoveNextControl = True
        txtDescriFamilia.Location = New Point(109, 0)
        txtDescriFamilia.Name = "txtDescriFamilia"
        txtDescriFamilia.Properties.AdvancedModeOptions.Label = "Descripción:"
        txtDescriFamilia.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtDescriFamilia.Properties.Appearance.Options.UseFont = True
        txtDescriFamilia.Properties.AutoHeight = False
        txtDescriFamilia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDescriFamilia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDescriFamilia.Size = New Size(384, 36)
        txtDescriFamilia.TabIndex = 1
        ' 
        ' txtCodigoFamilia
        ' 
        txtCodigoFamilia.EnterMoveNextControl = True
        txtCodigoFamilia.Location = New Point(0, 0)
        txtCodigoFamilia.Name = "txtCodigoFamilia"
        txtCodigoFamilia.Properties.AccessibleName = ""
        txtCodigoFamilia.Properties.AdvancedModeOptions.Label = "Código:"
        txtCodigoFamilia.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtCodigoFamilia.Properties.Appearance.Options.UseFont = True
        txtCodigoFamilia.Properties.AutoHeight = False
        txtCodigoFamilia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodigoFamilia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCodigoFamilia.Size = New Size(108, 36)
        txtCodigoFamilia.TabIndex = 0
        ' 
        ' GroupControlCentrosAD
        ' 
        GroupControlCentrosAD.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlCentrosAD.Controls.Add(txtIdFE)
        GroupControlCentrosAD.Controls.Add(txtCdClienteFE)
        GroupControlCentrosAD.Controls.Add(txtNombreFE)
        GroupControlCentrosAD.Controls.Add(txtNotasFE)
        GroupControlCentrosAD.Controls.Add(cboTipoRolFE)
        GroupControlCentrosAD.Controls.Add(txtProvinciaFE)
        GroupControlCentrosAD.Controls.Add(txtPoblacionFE)
        GroupControlCentrosAD.Controls.Add(txtContactoFE)
        GroupControlCentrosAD.Controls.Add(txtPaisFE)
        GroupControlCentrosAD.Controls.Add(txtCodPosFE)
        GroupControlCentrosAD.Controls.Add(txtTelFE)
        GroupControlCentrosAD.Controls.Add(txtNumeroFE)
        GroupControlCentrosAD.Controls.Add(txtDomicilioFE)
        GroupControlCentrosAD.Controls.Add(txtEmailFE)
        GroupControlCentrosAD.Location = New Point(436, 281)
        GroupControlCentrosAD.Name = "GroupControlCentrosAD"
        GroupControlCentrosAD.Size = New Size(82, 110)
        GroupControlCentrosAD.TabIndex = 1760
        GroupControlCentrosAD.TabStop = True
        ' 
        ' txtIdFE
        ' 
        txtIdFE.EditValue = ""
        txtIdFE.EnterMoveNextControl = True
        txtIdFE.Location = New Point(863, 0)
        txtIdFE.Name = "txtIdFE"
        txtIdFE.Properties.AccessibleName = "Entero"
        txtIdFE.Properties.AdvancedModeOptions.Label = "ID:"
        txtIdFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtIdFE.Properties.Appearance.Options.UseFont = True
        txtIdFE.Properties.AutoHeight = False
        txtIdFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtIdFE.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        txtIdFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtIdFE.Size = New Size(35, 36)
        txtIdFE.TabIndex = 0
        txtIdFE.Tag = "numId"
        txtIdFE.ToolTipTitle = "Código"
        txtIdFE.Visible = False
        ' 
        ' txtCdClienteFE
        ' 
        txtCdClienteFE.EditValue = "0"
        txtCdClienteFE.Enabled = False
        txtCdClienteFE.Location = New Point(0, 0)
        txtCdClienteFE.Name = "txtCdClienteFE"
        txtCdClienteFE.Properties.AdvancedModeOptions.Label = "Código:"
        txtCdClienteFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtCdClienteFE.Properties.Appearance.Options.UseFont = True
        txtCdClienteFE.Properties.AppearanceDisabled.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        txtCdClienteFE.Properties.AppearanceDisabled.Options.UseBackColor = True
        txtCdClienteFE.Properties.AutoHeight = False
        txtCdClienteFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCdClienteFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCdClienteFE.Size = New Size(63, 36)
        txtCdClienteFE.TabIndex = 1704
        txtCdClienteFE.Tag = "numCdCliente"
        txtCdClienteFE.ToolTipTitle = "Código"
        ' 
        ' txtNombreFE
        ' 
        txtNombreFE.EditValue = ""
        txtNombreFE.Enabled = False
        txtNombreFE.Location = New Point(64, 0)
        txtNombreFE.Name = "txtNombreFE"
        txtNombreFE.Properties.AdvancedModeOptions.Label = "Cliente:"
        txtNombreFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtNombreFE.Properties.Appearance.Options.UseFont = True
        txtNombreFE.Properties.AppearanceDisabled.BackColor = Color.FromArgb(CByte(224), CByte(224), CByte(224))
        txtNombreFE.Properties.AppearanceDisabled.Options.UseBackColor = True
        txtNombreFE.Properties.AutoHeight = False
        txtNombreFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNombreFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNombreFE.Size = New Size(313, 36)
        txtNombreFE.TabIndex = 1703
        txtNombreFE.Tag = "strNombre"
        txtNombreFE.ToolTipTitle = "Cliente"
        ' 
        ' txtNotasFE
        ' 
        txtNotasFE.Location = New Point(568, 74)
        txtNotasFE.Name = "txtNotasFE"
        txtNotasFE.Properties.AdvancedModeOptions.Label = "Observaciones:"
        txtNotasFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtNotasFE.Properties.Appearance.Options.UseFont = True
        txtNotasFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNotasFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNotasFE.Size = New Size(365, 36)
        txtNotasFE.TabIndex = 1701
        txtNotasFE.Tag = "strDescripcion"
        txtNotasFE.ToolTipTitle = "Descripción"
        ' 
        ' cboTipoRolFE
        ' 
        cboTipoRolFE.EnterMoveNextControl = True
        cboTipoRolFE.Location = New Point(509, 0)
        cboTipoRolFE.Name = "cboTipoRolFE"
        cboTipoRolFE.Properties.AdvancedModeOptions.Label = "Rol:"
        cboTipoRolFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        cboTipoRolFE.Properties.Appearance.Options.UseFont = True
        cboTipoRolFE.Properties.AutoHeight = False
        cboTipoRolFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        cboTipoRolFE.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        cboTipoRolFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        cboTipoRolFE.Size = New Size(92, 36)
        cboTipoRolFE.TabIndex = 1298
        cboTipoRolFE.Tag = "strTipoRol"
        cboTipoRolFE.ToolTipTitle = "Tipo Rol"
        ' 
        ' txtProvinciaFE
        ' 
        txtProvinciaFE.EditValue = ""
        txtProvinciaFE.EnterMoveNextControl = True
        txtProvinciaFE.Location = New Point(555, 37)
        txtProvinciaFE.Name = "txtProvinciaFE"
        txtProvinciaFE.Properties.AdvancedModeOptions.Label = "Provincia:"
        txtProvinciaFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtProvinciaFE.Properties.Appearance.Options.UseFont = True
        txtProvinciaFE.Properties.AutoHeight = False
        txtProvinciaFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtProvinciaFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtProvinciaFE.Size = New Size(243, 36)
        txtProvinciaFE.TabIndex = 9
        txtProvinciaFE.Tag = "strProvinc"
        txtProvinciaFE.ToolTipTitle = "Provincia"
        ' 
        ' txtPoblacionFE
        ' 
        txtPoblacionFE.EditValue = ""
        txtPoblacionFE.EnterMoveNextControl = True
        txtPoblacionFE.Location = New Point(388, 37)
        txtPoblacionFE.Name = "txtPoblacionFE"
        txtPoblacionFE.Properties.AdvancedModeOptions.Label = "Población:"
        txtPoblacionFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPoblacionFE.Properties.Appearance.Options.UseFont = True
        txtPoblacionFE.Properties.AutoHeight = False
        txtPoblacionFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPoblacionFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPoblacionFE.Size = New Size(166, 36)
        txtPoblacionFE.TabIndex = 8
        txtPoblacionFE.Tag = "strPoblaci"
        txtPoblacionFE.ToolTipTitle = "Población"
        ' 
        ' txtContactoFE
        ' 
        txtContactoFE.EditValue = ""
        txtContactoFE.EnterMoveNextControl = True
        txtContactoFE.Location = New Point(343, 74)
        txtContactoFE.Name = "txtContactoFE"
        txtContactoFE.Properties.AdvancedModeOptions.Label = "Contacto:"
        txtContactoFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtContactoFE.Properties.Appearance.Options.UseFont = True
        txtContactoFE.Properties.AutoHeight = False
        txtContactoFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtContactoFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtContactoFE.Size = New Size(224, 36)
        txtContactoFE.TabIndex = 3
        txtContactoFE.Tag = "strContacto"
        txtContactoFE.ToolTipTitle = "Contacto Principal"
        ' 
        ' txtPaisFE
        ' 
        txtPaisFE.EditValue = ""
        txtPaisFE.EnterMoveNextControl = True
        txtPaisFE.Location = New Point(799, 37)
        txtPaisFE.Name = "txtPaisFE"
        txtPaisFE.Properties.AdvancedModeOptions.Label = "País:"
        txtPaisFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtPaisFE.Properties.Appearance.Options.UseFont = True
        txtPaisFE.Properties.AutoHeight = False
        txtPaisFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtPaisFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtPaisFE.Size = New Size(133, 36)
        txtPaisFE.TabIndex = 10
        txtPaisFE.Tag = "strPais"
        txtPaisFE.ToolTipTitle = "País"
        ' 
        ' txtCodPosFE
        ' 
        txtCodPosFE.EditValue = ""
        txtCodPosFE.EnterMoveNextControl = True
        txtCodPosFE.Location = New Point(291, 37)
        txtCodPosFE.Name = "txtCodPosFE"
        txtCodPosFE.Properties.AdvancedModeOptions.Label = "Código Postal:"
        txtCodPosFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtCodPosFE.Properties.Appearance.Options.UseFont = True
        txtCodPosFE.Properties.AutoHeight = False
        txtCodPosFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodPosFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCodPosFE.Size = New Size(96, 36)
        txtCodPosFE.TabIndex = 7
        txtCodPosFE.Tag = "strCodPos"
        txtCodPosFE.ToolTipTitle = "Código Postal"
        ' 
        ' txtTelFE
        ' 
        txtTelFE.EditValue = ""
        txtTelFE.EnterMoveNextControl = True
        txtTelFE.Location = New Point(225, 74)
        txtTelFE.Name = "txtTelFE"
        txtTelFE.Properties.AdvancedModeOptions.Label = "Teléfono:"
        txtTelFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtTelFE.Properties.Appearance.Options.UseFont = True
        txtTelFE.Properties.AutoHeight = False
        txtTelFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtTelFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtTelFE.Size = New Size(117, 36)
        txtTelFE.TabIndex = 17
        txtTelFE.Tag = "strTel"
        txtTelFE.ToolTipTitle = "Teléfono"
        ' 
        ' txtNumeroFE
        ' 
        txtNumeroFE.EditValue = ""
        txtNumeroFE.EnterMoveNextControl = True
        txtNumeroFE.Location = New Point(379, 0)
        txtNumeroFE.Name = "txtNumeroFE"
        txtNumeroFE.Properties.AdvancedModeOptions.Label = "Número:"
        txtNumeroFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtNumeroFE.Properties.Appearance.Options.UseFont = True
        txtNumeroFE.Properties.AutoHeight = False
        txtNumeroFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtNumeroFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtNumeroFE.Size = New Size(129, 36)
        txtNumeroFE.TabIndex = 1296
        txtNumeroFE.Tag = "strNumero"
        txtNumeroFE.ToolTipTitle = "Número"
        ' 
        ' txtDomicilioFE
        ' 
        txtDomicilioFE.EditValue = ""
        txtDomicilioFE.EnterMoveNextControl = True
        txtDomicilioFE.Location = New Point(0, 37)
        txtDomicilioFE.Name = "txtDomicilioFE"
        txtDomicilioFE.Properties.AdvancedModeOptions.Label = "Domicilio:"
        txtDomicilioFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtDomicilioFE.Properties.Appearance.Options.UseFont = True
        txtDomicilioFE.Properties.AutoHeight = False
        txtDomicilioFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDomicilioFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDomicilioFE.Size = New Size(290, 36)
        txtDomicilioFE.TabIndex = 6
        txtDomicilioFE.Tag = "strDomici"
        txtDomicilioFE.ToolTipTitle = "Domicilio"
        ' 
        ' txtEmailFE
        ' 
        txtEmailFE.EditValue = ""
        txtEmailFE.EnterMoveNextControl = True
        txtEmailFE.Location = New Point(0, 74)
        txtEmailFE.Name = "txtEmailFE"
        txtEmailFE.Properties.AdvancedModeOptions.Label = "E-mail:"
        txtEmailFE.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtEmailFE.Properties.Appearance.Options.UseFont = True
        txtEmailFE.Properties.AutoHeight = False
        txtEmailFE.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtEmailFE.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtEmailFE.Size = New Size(224, 36)
        txtEmailFE.TabIndex = 14
        txtEmailFE.Tag = "strEmail"
        txtEmailFE.ToolTipTitle = "E-mail"
        ' 
        ' GCCategoriasAyto
        ' 
        GCCategoriasAyto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GCCategoriasAyto.Controls.Add(txtCategoriaAyto)
        GCCategoriasAyto.Location = New Point(1048, 560)
        GCCategoriasAyto.Name = "GCCategoriasAyto"
        GCCategoriasAyto.Size = New Size(44, 36)
        GCCategoriasAyto.TabIndex = 1763
        GCCategoriasAyto.Visible = False
        ' 
        ' txtCategoriaAyto
        ' 
        txtCategoriaAyto.EnterMoveNextControl = True
        txtCategoriaAyto.Location = New Point(0, 0)
        txtCategoriaAyto.Name = "txtCategoriaAyto"
        txtCategoriaAyto.Properties.AdvancedModeOptions.Label = "Descripción:"
        txtCategoriaAyto.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtCategoriaAyto.Properties.Appearance.Options.UseFont = True
        txtCategoriaAyto.Properties.AutoHeight = False
        txtCategoriaAyto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCategoriaAyto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCategoriaAyto.Size = New Size(611, 36)
        txtCategoriaAyto.TabIndex = 1
        ' 
        ' GCAgrupacionCódigosBarras
        ' 
        GCAgrupacionCódigosBarras.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GCAgrupacionCódigosBarras.Controls.Add(txtDescriAgrupaCodBarras)
        GCAgrupacionCódigosBarras.Controls.Add(txtCodAgrupaCodBarras)
        GCAgrupacionCódigosBarras.Location = New Point(944, 352)
        GCAgrupacionCódigosBarras.Name = "GCAgrupacionCódigosBarras"
        GCAgrupacionCódigosBarras.Size = New Size(44, 36)
        GCAgrupacionCódigosBarras.TabIndex = 1761
        GCAgrupacionCódigosBarras.Visible = False
        ' 
        ' txtDescriAgrupaCodBarras
        ' 
        txtDescriAgrupaCodBarras.EnterMoveNextControl = True
        txtDescriAgrupaCodBarras.Location = New Point(107, 0)
        txtDescriAgrupaCodBarras.Name = "txtDescriAgrupaCodBarras"
        txtDescriAgrupaCodBarras.Properties.AdvancedModeOptions.Label = "Descripción:"
        txtDescriAgrupaCodBarras.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtDescriAgrupaCodBarras.Properties.Appearance.Options.UseFont = True
        txtDescriAgrupaCodBarras.Properties.AutoHeight = False
        txtDescriAgrupaCodBarras.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtDescriAgrupaCodBarras.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtDescriAgrupaCodBarras.Size = New Size(477, 36)
        txtDescriAgrupaCodBarras.TabIndex = 1
        ' 
        ' txtCodAgrupaCodBarras
        ' 
        txtCodAgrupaCodBarras.EditValue = ""
        txtCodAgrupaCodBarras.EnterMoveNextControl = True
        txtCodAgrupaCodBarras.Location = New Point(0, 0)
        txtCodAgrupaCodBarras.Name = "txtCodAgrupaCodBarras"
        txtCodAgrupaCodBarras.Properties.AdvancedModeOptions.Label = "Agrupación:"
        txtCodAgrupaCodBarras.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtCodAgrupaCodBarras.Properties.Appearance.Options.UseFont = True
        txtCodAgrupaCodBarras.Properties.AutoHeight = False
        txtCodAgrupaCodBarras.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        txtCodAgrupaCodBarras.Properties.ReadOnly = True
        txtCodAgrupaCodBarras.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        txtCodAgrupaCodBarras.Size = New Size(106, 36)
        txtCodAgrupaCodBarras.TabIndex = 0
        ' 
        ' GroupControlSubFamilias
        ' 
        GroupControlSubFamilias.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        GroupControlSubFamilias.Controls.Add(LabelControl80)
        GroupControlSubFamilias.Controls.Add(txtStMaxSF)
        GroupControlSubFamilias.Controls.Add(LabelControl81)
        GroupControlSubFamilias.Controls.Add(txtStMinSF)
        GroupControlSubFamilias.Controls.Add(chkAvisarSTMin)
        GroupControlSubFamilias.Controls.Add(LabelControl79)
        GroupControlSubFamilias.Controls.Add(txtObservaSubFam)
        GroupControlSubFamilias.Controls.Add(chkImagenSiSF)
        GroupControlSubFamilias.Controls.Add(chkNoDtoPP)
        GroupControlSubFamilias.Controls.Add(LabelControl74)
        GroupControlSubFamilias.Controls.Add(txtRutaImagenSF)
        GroupControlSubFamilias.Controls.Add(txtDtoVentasSF)
        GroupControlSubFamilias.Controls.Add(txtDtoComprasSF)
        GroupControlSubFamilias.Controls.Add(txtDescriSubFamilia)
        GroupControlSubFamilias.Controls.Add(txtCodigoSubFamilia)
        GroupControlSubFamilias.Location = New Point(1013, 278)
        GroupControlSubFamilias.Name = "GroupControlSubFamilias"
        GroupControlSubFamilias.Size = New Size(41, 36)
        GroupControlSubFamilias.TabIndex = 1748
        GroupControlSubFamilias.Visible = False
        ' 
        ' LabelControl80
        ' 
        LabelControl80.Appearance.Font = New Font("Segoe UI", 9F)
        LabelControl80.Appearance.Options.UseFont = True
        LabelControl80.Location = New Point(624, 132)
        LabelControl80.Name = "LabelControl80"
        LabelControl80.Size = New Size(38, 15)
        LabelControl80.TabIndex = 20
        LabelControl80.Text = "ST Max"
        LabelControl80.Visible = False
        ' 
        ' txtStMaxSF
        ' 
        txtStMaxSF.Location = New Point(626, 151)
        txtStMaxSF.Name = "txtStMaxSF"
        txtStMaxSF.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtStMaxSF.Properties.Appearance.Options.UseFont = True
        txtStMaxSF.Properties.AutoHeight = False
        txtStMaxSF.Size = New Size(108, 36)
        txtStMaxSF.TabIndex = 19
        txtStMaxSF.Visible = False
        ' 
        ' LabelControl81
        ' 
        LabelControl81.Appearance.Font = New Font("Segoe UI", 9F)
        LabelControl81.Appearance.Options.UseFont = True
        LabelControl81.Location = New Point(512, 132)
        LabelControl81.Name = "LabelControl81"
        LabelControl81.Size = New Size(37, 15)
        LabelControl81.TabIndex = 18
        LabelControl81.Text = "ST Min"
        LabelControl81.Visible = False
        ' 
        ' txtStMinSF
        ' 
        txtStMinSF.EditValue = "                     "
        txtStMinSF.Location = New Point(515, 151)
        txtStMinSF.Name = "txtStMinSF"
        txtStMinSF.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtStMinSF.Properties.Appearance.Options.UseFont = True
        txtStMinSF.Properties.AutoHeight = False
        txtStMinSF.Size = New Size(108, 36)
        txtStMinSF.TabIndex = 17
        txtStMinSF.Visible = False
        ' 
        ' chkAvisarSTMin
        ' 
        chkAvisarSTMin.Location = New Point(740, 151)
        chkAvisarSTMin.Name = "chkAvisarSTMin"
        chkAvisarSTMin.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        chkAvisarSTMin.Properties.Appearance.Options.UseFont = True
        chkAvisarSTMin.Properties.Caption = "Avisar ST Mínimo"
        chkAvisarSTMin.Size = New Size(137, 22)
        chkAvisarSTMin.TabIndex = 16
        chkAvisarSTMin.Visible = False
        ' 
        ' LabelControl79
        ' 
        LabelControl79.Appearance.Font = New Font("Segoe UI", 9F)
        LabelControl79.Appearance.Options.UseFont = True
        LabelControl79.Location = New Point(92, 136)
        LabelControl79.Name = "LabelControl79"
        LabelControl79.Size = New Size(77, 15)
        LabelControl79.TabIndex = 15
        LabelControl79.Text = "Observaciones"
        LabelControl79.Visible = False
        ' 
        ' txtObservaSubFam
        ' 
        txtObservaSubFam.Location = New Point(94, 155)
        txtObservaSubFam.Name = "txtObservaSubFam"
        txtObservaSubFam.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtObservaSubFam.Properties.Appearance.Options.UseFont = True
        txtObservaSubFam.Properties.AutoHeight = False
        txtObservaSubFam.Size = New Size(294, 36)
        txtObservaSubFam.TabIndex = 14
        txtObservaSubFam.Visible = False
        ' 
        ' chkImagenSiSF
        ' 
        chkImagenSiSF.Location = New Point(531, 195)
        chkImagenSiSF.Name = "chkImagenSiSF"
        chkImagenSiSF.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        chkImagenSiSF.Properties.Appearance.Options.UseFont = True
        chkImagenSiSF.Properties.Caption = "Imagen Si"
        chkImagenSiSF.Size = New Size(97, 22)
        chkImagenSiSF.TabIndex = 13
        chkImagenSiSF.Visible = False
        ' 
        ' chkNoDtoPP
        ' 
        chkNoDtoPP.Location = New Point(713, 10)
        chkNoDtoPP.Name = "chkNoDtoPP"
        chkNoDtoPP.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        chkNoDtoPP.Properties.Appearance.ForeColor = Color.DimGray
        chkNoDtoPP.Properties.Appearance.Options.UseFont = True
        chkNoDtoPP.Properties.Appearance.Options.UseForeColor = True
        chkNoDtoPP.Properties.Caption = "No Acepta Descuento Comercial"
        chkNoDtoPP.Size = New Size(214, 22)
        chkNoDtoPP.TabIndex = 4
        ' 
        ' LabelControl74
        ' 
        LabelControl74.Appearance.Font = New Font("Segoe UI", 9F)
        LabelControl74.Appearance.Options.UseFont = True
        LabelControl74.Location = New Point(14, 176)
        LabelControl74.Name = "LabelControl74"
        LabelControl74.Size = New Size(67, 15)
        LabelControl74.TabIndex = 11
        LabelControl74.Text = "Ruta Imagen"
        LabelControl74.Visible = False
        ' 
        ' txtRutaImagenSF
        ' 
        txtRutaImagenSF.Location = New Point(16, 195)
        txtRutaImagenSF.Name = "txtRutaImagenSF"
        txtRutaImagenSF.Properties.Appearance.Font = New Font("Segoe UI", 9F)
        txtRutaImagenSF.Properties.Appearance.Options.UseFont = True
        txtRutaImagenSF.Properties.AutoHeight = False
        txtRutaImagenSF.Size = New Size(511, 36)
        txtRutaImagenSF.TabIndex = 10
        txtRutaImagenSF.Visible = False
        ' 
        ' txtDtoVentasSF
        ' 
        txtDtoVentasSF.EnterMoveNextControl = True
        txtDtoVentasSF.Location = New Point(603, 0)
        txtDtoVentasSF.Name = "txtDtoVentasSF"
        txtDtoVentasSF.Properties.AccessibleName = "Porcentaje"
        txtDtoVentasSF.Properties.AdvancedModeOptions.Label = "% Dto. Ventas:"
        txtDtoVentasSF.Properties.Appearance.Font = New Font("Segoe UI", 9F)
    End Sub

End Class
