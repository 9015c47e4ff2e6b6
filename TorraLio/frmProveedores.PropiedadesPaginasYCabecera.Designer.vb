Partial Class frmProveedores
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProveedores))
        Me.txtMarca.Tag = ""
        Me.txtSector.EditValue = ""
        Me.txtSector.EnterMoveNextControl = True
        Me.txtSector.Location = New System.Drawing.Point(221, 0)
        Me.txtSector.Name = "txtSector"
        Me.txtSector.Properties.AdvancedModeOptions.Label = "Sector:"
        Me.txtSector.Properties.AutoHeight = False
        Me.txtSector.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtSector.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtSector.Size = New System.Drawing.Size(214, 36)
        Me.txtSector.TabIndex = 375
        Me.txtSector.Tag = ""
        '
        'CtlGraficoRef1
        '
        Me.CtlGraficoRef1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtlGraficoRef1.Location = New System.Drawing.Point(1482, 0)
        Me.CtlGraficoRef1.Name = "CtlGraficoRef1"
        Me.CtlGraficoRef1.Size = New System.Drawing.Size(380, 220)
        Me.CtlGraficoRef1.TabIndex = 1657
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(154, 79)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(101, 36)
        Me.SimpleButton1.TabIndex = 2590
        Me.SimpleButton1.Text = "SimpleButton1"
        Me.SimpleButton1.Visible = False
        '
        'memUltvisita
        '
        Me.memUltvisita.Dock = System.Windows.Forms.DockStyle.Left
        Me.memUltvisita.Location = New System.Drawing.Point(0, 0)
        Me.memUltvisita.Name = "memUltvisita"
        Me.memUltvisita.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memUltvisita.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memUltvisita.Properties.AdvancedModeOptions.Label = "Notas Última Visita:"
        Me.memUltvisita.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memUltvisita.Properties.Appearance.Options.UseFont = True
        Me.memUltvisita.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memUltvisita.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memUltvisita.Size = New System.Drawing.Size(483, 220)
        Me.memUltvisita.TabIndex = 1377
        Me.memUltvisita.Tag = "strUltvisita"
        Me.memUltvisita.ToolTipTitle = "Anotaciones Última Visita"
        '
        'TabMovimientos
        '
        Me.TabMovimientos.Caption = "Movimientos"
        Me.TabMovimientos.Controls.Add(Me.CtlMovimientos1)
        Me.TabMovimientos.ImageOptions.SvgImage = CType(resources.GetObject("TabMovimientos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabMovimientos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabMovimientos.Name = "TabMovimientos"
        Me.TabMovimientos.Size = New System.Drawing.Size(1898, 689)
        '
        'CtlMovimientos1
        '
        Me.CtlMovimientos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMovimientos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMovimientos1.Name = "CtlMovimientos1"
        Me.CtlMovimientos1.Size = New System.Drawing.Size(1898, 689)
        Me.CtlMovimientos1.TabIndex = 1
        '
        'TabDocumentos
        '
        Me.TabDocumentos.Caption = "Documentos"
        Me.TabDocumentos.Controls.Add(Me.CtlDocumentosII1)
        Me.TabDocumentos.ImageOptions.SvgImage = CType(resources.GetObject("TabDocumentos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDocumentos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDocumentos.Name = "TabDocumentos"
        Me.TabDocumentos.Size = New System.Drawing.Size(1898, 724)
        '
        'CtlDocumentosII1
        '
        Me.CtlDocumentosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDocumentosII1.Location = New System.Drawing.Point(0, 0)
        Me.CtlDocumentosII1.Name = "CtlDocumentosII1"
        Me.CtlDocumentosII1.Size = New System.Drawing.Size(1898, 724)
        Me.CtlDocumentosII1.TabIndex = 1
        '
        'TabTesoreria
        '
        Me.TabTesoreria.Caption = "Tesorería"
        Me.TabTesoreria.Controls.Add(Me.CtlVencimientosII1)
        Me.TabTesoreria.ImageOptions.SvgImage = CType(resources.GetObject("TabTesoreria.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabTesoreria.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabTesoreria.Name = "TabTesoreria"
        Me.TabTesoreria.Size = New System.Drawing.Size(1898, 689)
        '
        'CtlVencimientosII1
        '
        Me.CtlVencimientosII1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVencimientosII1.Location = New System.Drawing.Point(0, 0)
        Me.CtlVencimientosII1.Name = "CtlVencimientosII1"
        Me.CtlVencimientosII1.Size = New System.Drawing.Size(1898, 689)
        Me.CtlVencimientosII1.TabIndex = 1
        '
        'TabRentabilidad
        '
        Me.TabRentabilidad.Caption = "Rentabilidad"
        Me.TabRentabilidad.Controls.Add(Me.CtlRentabilidad1)
        Me.TabRentabilidad.ImageOptions.SvgImage = CType(resources.GetObject("TabRentabilidad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabRentabilidad.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabRentabilidad.Name = "TabRentabilidad"
        Me.TabRentabilidad.Size = New System.Drawing.Size(1898, 689)
        '
        'CtlRentabilidad1
        '
        Me.CtlRentabilidad1.AutoScroll = True
        Me.CtlRentabilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRentabilidad1.Location = New System.Drawing.Point(0, 0)
        Me.CtlRentabilidad1.Name = "CtlRentabilidad1"
        Me.CtlRentabilidad1.Size = New System.Drawing.Size(1898, 689)
        Me.CtlRentabilidad1.TabIndex = 1388
        '
        'PanelControl6
        '
        Me.PanelControl6.AccessibleName = ""
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.CtlBarraMto)
        Me.PanelControl6.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl6.Location = New System.Drawing.Point(0, 50)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(1898, 145)
        Me.PanelControl6.TabIndex = 2598
        '
        'CtlBarraMto
        '
        Me.CtlBarraMto.Appearance.BackColor = System.Drawing.Color.White
        Me.CtlBarraMto.Appearance.Options.UseBackColor = True
        Me.CtlBarraMto.BotonImprimir = False
        Me.CtlBarraMto.Location = New System.Drawing.Point(0, 7)
        Me.CtlBarraMto.ModoBarra = Nothing
        Me.CtlBarraMto.Name = "CtlBarraMto"
        Me.CtlBarraMto.Size = New System.Drawing.Size(139, 129)
        Me.CtlBarraMto.TabIndex = 2588
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & vbCrLf & vbTab & "<div class=""card"">" & vbCrLf & vbTab & vbTab & "<div class=""content"">" & vbCrLf & vbTab & vbTab & vbCrLf & vbTab & vbTab & vbTab & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & vbCrLf & vbTab & vbTab & "</div>" & vbCrLf & vbTab & "</div>" & vbCrLf & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(135, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1756, 144)
        Me.HtmlContentControl6.TabIndex = 2585
        '
        'PanelReferencia
        '
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.LabelControl9)
        Me.PanelReferencia.Controls.Add(Me.ddOpciones)
        Me.PanelReferencia.Controls.Add(Me.nbInfoPendientes)
        Me.PanelReferencia.Controls.Add(Me.dtFechaAlta)
        Me.PanelReferencia.Controls.Add(Me.btnContactos)
        Me.PanelReferencia.Controls.Add(Me.txtCodigo)
        Me.PanelReferencia.Controls.Add(Me.txtNombre)
        Me.PanelReferencia.Controls.Add(Me.txtCif)
        Me.PanelReferencia.Controls.Add(Me.txtContacto)
        Me.PanelReferencia.Controls.Add(Me.txtNomComercial)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1734, 110)
        Me.PanelReferencia.TabIndex = 2472
        '
        'LabelControl9
        '
        Me.LabelControl9.AccessibleName = "COLORSKIN"
        Me.LabelControl9.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl9.Appearance.Options.UseFont = True
        Me.LabelControl9.Appearance.Options.UseForeColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl9.Location = New System.Drawing.Point(592, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1142, 110)
        Me.LabelControl9.TabIndex = 2595
        '
        'ddOpciones
        '
        Me.ddOpciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ddOpciones.Appearance.Options.UseFont = True
        Me.ddOpciones.ImageOptions.SvgImage = CType(resources.GetObject("ddOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ddOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.ddOpciones.Location = New System.Drawing.Point(1622, 3)
        Me.ddOpciones.Name = "ddOpciones"
        Me.ddOpciones.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.ddOpciones.Size = New System.Drawing.Size(109, 36)
        Me.ddOpciones.TabIndex = 2593
        Me.ddOpciones.Text = "Opciones"
        '
        'nbInfoPendientes
        '
        Me.nbInfoPendientes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.nbInfoPendientes.Appearance.Options.UseFont = True
        Me.nbInfoPendientes.ImageOptions.SvgImage = CType(resources.GetObject("nbInfoPendientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInfoPendientes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInfoPendientes.Location = New System.Drawing.Point(1436, 3)
        Me.nbInfoPendientes.Name = "nbInfoPendientes"
        Me.nbInfoPendientes.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.nbInfoPendientes.Size = New System.Drawing.Size(180, 36)
        Me.nbInfoPendientes.TabIndex = 2592
        Me.nbInfoPendientes.Text = "Importe Pendiente de Pago"
        Me.nbInfoPendientes.Visible = False
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.EditValue = ""
        Me.dtFechaAlta.Location = New System.Drawing.Point(487, 37)
        Me.dtFechaAlta.Name = "dtFechaAlta"
        Me.dtFechaAlta.Properties.AdvancedModeOptions.Label = "F. Alta:"
        Me.dtFechaAlta.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaAlta.Properties.Appearance.Options.UseFont = True
        Me.dtFechaAlta.Properties.AutoHeight = False
        Me.dtFechaAlta.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaAlta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaAlta.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaAlta.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaAlta.Properties.EditFormat.FormatString = ""
        Me.dtFechaAlta.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaAlta.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaAlta.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaAlta.Properties.UseReadOnlyAppearance = False
        Me.dtFechaAlta.Size = New System.Drawing.Size(104, 36)
        Me.dtFechaAlta.TabIndex = 4
        Me.dtFechaAlta.Tag = "fecFechaAl"
        Me.dtFechaAlta.ToolTipTitle = "Fecha de Alta"
        '
        'btnContactos
        '
        Me.btnContactos.AccessibleDescription = "NOBLOQUEAR"
        Me.btnContactos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactos.Appearance.Options.UseFont = True
        Me.btnContactos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnContactos.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.btnContactos.ImageOptions.SvgImage = CType(resources.GetObject("btnContactos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnContactos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnContactos.Location = New System.Drawing.Point(487, 74)
        Me.btnContactos.Name = "btnContactos"
        Me.btnContactos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnContactos.Size = New System.Drawing.Size(104, 36)
        Me.btnContactos.TabIndex = 2282
        Me.btnContactos.Text = "Contactos"
        Me.btnContactos.Visible = False
        '
        'txtCodigo
        '
        Me.txtCodigo.EditValue = 0
        Me.txtCodigo.EnterMoveNextControl = True
        Me.txtCodigo.Location = New System.Drawing.Point(0, 0)
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Properties.AccessibleName = "Entero"
        Me.txtCodigo.Properties.AdvancedModeOptions.Label = "Código:"
        Me.txtCodigo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Properties.Appearance.Options.UseFont = True
        Me.txtCodigo.Properties.AutoHeight = False
        Me.txtCodigo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodigo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtCodigo.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtCodigo.Properties.MaskSettings.Set("mask", "d")
        Me.txtCodigo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodigo.Size = New System.Drawing.Size(73, 36)
        Me.txtCodigo.TabIndex = 0
        Me.txtCodigo.Tag = "numCdProveedor"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(74, 0)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(412, 36)
        Me.txtNombre.TabIndex = 1
        Me.txtNombre.Tag = "strNombre"
        Me.txtNombre.ToolTipTitle = "Cliente"
        '
        'txtCif
        '
        Me.txtCif.EditValue = ""
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(487, 0)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AdvancedModeOptions.Label = "C.I.F.:"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCif.Size = New System.Drawing.Size(104, 36)
        Me.txtCif.TabIndex = 2
        Me.txtCif.Tag = "strNif"
        Me.txtCif.ToolTipTitle = "C.I.F."
        '
        'txtContacto
        '
        Me.txtContacto.EditValue = ""
        Me.txtContacto.EnterMoveNextControl = True
        Me.txtContacto.Location = New System.Drawing.Point(0, 74)
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Properties.AdvancedModeOptions.Label = "Contacto Principal:"
        Me.txtContacto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContacto.Properties.Appearance.Options.UseFont = True
        Me.txtContacto.Properties.AutoHeight = False
        Me.txtContacto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtContacto.Size = New System.Drawing.Size(486, 36)
        Me.txtContacto.TabIndex = 3
        Me.txtContacto.Tag = "strContacto"
        Me.txtContacto.ToolTipTitle = "Contacto Principal"
        '
        'txtNomComercial
        '
        Me.txtNomComercial.EditValue = ""
        Me.txtNomComercial.EnterMoveNextControl = True
        Me.txtNomComercial.Location = New System.Drawing.Point(0, 37)
        Me.txtNomComercial.Name = "txtNomComercial"
        Me.txtNomComercial.Properties.AdvancedModeOptions.Label = "Nombre Comercial:"
        Me.txtNomComercial.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNomComercial.Properties.Appearance.Options.UseFont = True
        Me.txtNomComercial.Properties.AutoHeight = False
        Me.txtNomComercial.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNomComercial.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNomComercial.Size = New System.Drawing.Size(486, 36)
        Me.txtNomComercial.TabIndex = 5
        Me.txtNomComercial.Tag = "strNomComercial"
        Me.txtNomComercial.ToolTipTitle = "Nombre Comercial"
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.LabelControl54)
        Me.PanelControl5.Controls.Add(Me.tnpBotonera)
        Me.PanelControl5.Controls.Add(Me.TileNavPane2)
        Me.PanelControl5.Controls.Add(Me.LabelControl4)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1898, 50)
        Me.PanelControl5.TabIndex = 2595
        '
        'LabelControl54
        '
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.LineVisible = True
        Me.LabelControl54.Location = New System.Drawing.Point(0, 44)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(1898, 6)
        Me.LabelControl54.TabIndex = 2554
        '
        'tnpBotonera
        '
        Me.tnpBotonera.AccessibleName = "TRANSPARENTE"
        Me.tnpBotonera.BackColor = System.Drawing.Color.Transparent
        Me.tnpBotonera.Buttons.Add(Me.aceBuscar)
        Me.tnpBotonera.Buttons.Add(Me.nbModoBarra)
        Me.tnpBotonera.Buttons.Add(Me.nbAdjuntos)
        Me.tnpBotonera.Buttons.Add(Me.nbConversa)
        Me.tnpBotonera.Buttons.Add(Me.nbIncidencias)
        Me.tnpBotonera.Buttons.Add(Me.nbSaldoPend)
        '
        'tnpBotonera.DefaultCategory
        '
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory1"
        '
        '
        '
        Me.tnpBotonera.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(0, 9)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(1253, 32)
        Me.tnpBotonera.TabIndex = 2548
        Me.tnpBotonera.Text = "1"
        '
        'aceBuscar
        '
        Me.aceBuscar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.Appearance.Options.UseFont = True
        Me.aceBuscar.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.AppearanceDisabled.Options.UseFont = True
        Me.aceBuscar.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.AppearanceHovered.Options.UseFont = True
        Me.aceBuscar.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.aceBuscar.AppearanceSelected.Options.UseFont = True
        Me.aceBuscar.Caption = "BUSCAR                "
        Me.aceBuscar.ImageOptions.SvgImage = CType(resources.GetObject("aceBuscar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.aceBuscar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.aceBuscar.Name = "aceBuscar"
        '
        'nbModoBarra
        '
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbModoBarra.Appearance.BackColor = System.Drawing.Color.Gold
        Me.nbModoBarra.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbModoBarra.Appearance.ForeColor = System.Drawing.Color.Black
        Me.nbModoBarra.Appearance.Options.UseBackColor = True
        Me.nbModoBarra.Appearance.Options.UseFont = True
        Me.nbModoBarra.Appearance.Options.UseForeColor = True
        Me.nbModoBarra.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceDisabled.Options.UseFont = True
        Me.nbModoBarra.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceHovered.Options.UseFont = True
        Me.nbModoBarra.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.nbModoBarra.AppearanceSelected.Options.UseFont = True
        Me.nbModoBarra.Caption = "CONSULTAS"
        Me.nbModoBarra.Name = "nbModoBarra"
        '
        'nbAdjuntos
        '
        Me.nbAdjuntos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.Appearance.Options.UseFont = True
        Me.nbAdjuntos.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceDisabled.Options.UseFont = True
        Me.nbAdjuntos.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceHovered.Options.UseFont = True
        Me.nbAdjuntos.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbAdjuntos.AppearanceSelected.Options.UseFont = True
        Me.nbAdjuntos.Caption = "Adjuntos"
        Me.nbAdjuntos.ImageOptions.SvgImage = CType(resources.GetObject("nbAdjuntos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbAdjuntos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbAdjuntos.Name = "nbAdjuntos"
        '
        'nbConversa
        '
        Me.nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.nbConversa.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.Appearance.Options.UseFont = True
        Me.nbConversa.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.AppearanceDisabled.Options.UseFont = True
        Me.nbConversa.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.AppearanceHovered.Options.UseFont = True
        Me.nbConversa.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbConversa.AppearanceSelected.Options.UseFont = True
        Me.nbConversa.Caption = "Conversaciones"
        Me.nbConversa.ImageOptions.SvgImage = CType(resources.GetObject("nbConversa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbConversa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbConversa.Name = "nbConversa"
        '
        'nbIncidencias
        '
        Me.nbIncidencias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.Appearance.Options.UseFont = True
        Me.nbIncidencias.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceDisabled.Options.UseFont = True
        Me.nbIncidencias.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceHovered.Options.UseFont = True
        Me.nbIncidencias.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbIncidencias.AppearanceSelected.Options.UseFont = True
        Me.nbIncidencias.Caption = "Incidencias"
        Me.nbIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("nbIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbIncidencias.Name = "nbIncidencias"
        '
        'nbSaldoPend
        '
        Me.nbSaldoPend.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.nbSaldoPend.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbSaldoPend.Appearance.Options.UseFont = True
        Me.nbSaldoPend.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbSaldoPend.AppearanceHovered.Options.UseFont = True
        Me.nbSaldoPend.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.nbSaldoPend.AppearanceSelected.Options.UseFont = True
        Me.nbSaldoPend.Caption = "Saldo Pendiente"
        Me.nbSaldoPend.ImageOptions.SvgImage = CType(resources.GetObject("nbSaldoPend.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbSaldoPend.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbSaldoPend.Name = "nbSaldoPend"
        Me.nbSaldoPend.Visible = False
        '
        'TileNavPane2
        '
        Me.TileNavPane2.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Buttons.Add(Me.cmdRegAnterior)
        Me.TileNavPane2.Buttons.Add(Me.NavButton15)
        Me.TileNavPane2.Buttons.Add(Me.cmdRegSiguiente)
        '
        'TileNavPane2.DefaultCategory
        '
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory3"
        '
        '
        '
        Me.TileNavPane2.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(1253, 9)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(622, 32)
        Me.TileNavPane2.TabIndex = 1703
        Me.TileNavPane2.Text = "1"
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdRegAnterior.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegAnterior.Appearance.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegAnterior.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegAnterior.AppearanceHovered.Options.UseFont = True
        Me.cmdRegAnterior.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegAnterior.AppearanceSelected.Options.UseFont = True
        Me.cmdRegAnterior.Caption = Nothing
        Me.cmdRegAnterior.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegAnterior.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegAnterior.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegAnterior.Name = "cmdRegAnterior"
        '
        'NavButton15
        '
        Me.NavButton15.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton15.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton15.Appearance.Options.UseFont = True
        Me.NavButton15.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceDisabled.Options.UseFont = True
        Me.NavButton15.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceHovered.Options.UseFont = True
        Me.NavButton15.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceSelected.Options.UseFont = True
        Me.NavButton15.Caption = "PROVEEDORES"
        Me.NavButton15.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.NavButton15.Name = "NavButton15"
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.cmdRegSiguiente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.Appearance.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
    End Sub

End Class
