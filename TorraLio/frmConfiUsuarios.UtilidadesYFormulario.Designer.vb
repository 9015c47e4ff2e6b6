Partial Class frmConfiUsuarios
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfiUsuarios))
        Me.PanelControl4.Controls.Add(Me.chkIntrRefPosicion)
        Me.PanelControl4.Controls.Add(Me.chkSilenciar)
        Me.PanelControl4.Controls.Add(Me.chkUtilRutaArch)
        Me.PanelControl4.Controls.Add(Me.chkUsarFirmaDig)
        Me.PanelControl4.Controls.Add(Me.chkImprimirCompoLoteAlb)
        Me.PanelControl4.Controls.Add(Me.chkMensajesVoz)
        Me.PanelControl4.Controls.Add(Me.chkImprimirCompoLotePed)
        Me.PanelControl4.Controls.Add(Me.chkImprimirCompoLoteFac)
        Me.PanelControl4.Controls.Add(Me.chkImprimirLote)
        Me.PanelControl4.Controls.Add(Me.chkImprimirCompoLotePre)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(877, 589)
        Me.PanelControl4.TabIndex = 1789
        '
        'chkTextoMayusculas
        '
        Me.chkTextoMayusculas.Location = New System.Drawing.Point(12, 473)
        Me.chkTextoMayusculas.Name = "chkTextoMayusculas"
        Me.chkTextoMayusculas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTextoMayusculas.Properties.Appearance.Options.UseFont = True
        Me.chkTextoMayusculas.Properties.Appearance.Options.UseTextOptions = True
        Me.chkTextoMayusculas.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkTextoMayusculas.Properties.AutoHeight = False
        Me.chkTextoMayusculas.Properties.Caption = "(20) - Convertir los Textos a Mayúsculas"
        Me.chkTextoMayusculas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkTextoMayusculas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkTextoMayusculas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkTextoMayusculas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkTextoMayusculas.Size = New System.Drawing.Size(644, 30)
        Me.chkTextoMayusculas.TabIndex = 1845
        Me.chkTextoMayusculas.Tag = ""
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.LabelControl3)
        Me.PanelControl3.Controls.Add(Me.cboFormaPagoPro)
        Me.PanelControl3.Controls.Add(Me.txtFuenteSize)
        Me.PanelControl3.Controls.Add(Me.cboOrdenDoc)
        Me.PanelControl3.Controls.Add(Me.feFuente)
        Me.PanelControl3.Controls.Add(Me.cmdRutaPDF)
        Me.PanelControl3.Controls.Add(Me.slueSerieVentas)
        Me.PanelControl3.Controls.Add(Me.btnImagenEspera)
        Me.PanelControl3.Controls.Add(Me.cboFormaPagoCli)
        Me.PanelControl3.Controls.Add(Me.txtClaveBlocSalidasAlma)
        Me.PanelControl3.Controls.Add(Me.txtRutaImagenEspera)
        Me.PanelControl3.Controls.Add(Me.txtCdCaja)
        Me.PanelControl3.Controls.Add(Me.txtRutaPDF)
        Me.PanelControl3.Location = New System.Drawing.Point(12, 318)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(848, 149)
        Me.PanelControl3.TabIndex = 1844
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(419, 38)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(168, 36)
        Me.LabelControl3.TabIndex = 1845
        Me.LabelControl3.Text = "Forma de Pago en la Gestión de Cajas de Cobro y Pago:"
        '
        'cboFormaPagoPro
        '
        Me.cboFormaPagoPro.EditValue = ""
        Me.cboFormaPagoPro.EnterMoveNextControl = True
        Me.cboFormaPagoPro.Location = New System.Drawing.Point(709, 38)
        Me.cboFormaPagoPro.Name = "cboFormaPagoPro"
        Me.cboFormaPagoPro.Properties.AdvancedModeOptions.Label = "(17) - Proveedores:"
        Me.cboFormaPagoPro.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFormaPagoPro.Properties.Appearance.Options.UseFont = True
        Me.cboFormaPagoPro.Properties.AutoHeight = False
        Me.cboFormaPagoPro.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.cboFormaPagoPro.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFormaPagoPro.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.cboFormaPagoPro.Size = New System.Drawing.Size(138, 36)
        Me.cboFormaPagoPro.TabIndex = 1844
        Me.cboFormaPagoPro.Tag = ""
        '
        'chkIntrRefPosicion
        '
        Me.chkIntrRefPosicion.Location = New System.Drawing.Point(12, 282)
        Me.chkIntrRefPosicion.Name = "chkIntrRefPosicion"
        Me.chkIntrRefPosicion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIntrRefPosicion.Properties.Appearance.Options.UseFont = True
        Me.chkIntrRefPosicion.Properties.Appearance.Options.UseTextOptions = True
        Me.chkIntrRefPosicion.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkIntrRefPosicion.Properties.AutoHeight = False
        Me.chkIntrRefPosicion.Properties.Caption = "(10) - Introducir Referencias en la Posición señalada en la Rejilla de Detalles de" &
    "l Presupuestos"
        Me.chkIntrRefPosicion.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkIntrRefPosicion.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkIntrRefPosicion.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkIntrRefPosicion.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkIntrRefPosicion.Size = New System.Drawing.Size(644, 30)
        Me.chkIntrRefPosicion.TabIndex = 1788
        Me.chkIntrRefPosicion.Tag = ""
        '
        'chkUtilRutaArch
        '
        Me.chkUtilRutaArch.Location = New System.Drawing.Point(12, 192)
        Me.chkUtilRutaArch.Name = "chkUtilRutaArch"
        Me.chkUtilRutaArch.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkUtilRutaArch.Properties.Appearance.Options.UseFont = True
        Me.chkUtilRutaArch.Properties.AutoHeight = False
        Me.chkUtilRutaArch.Properties.Caption = "(7) - Utilizar la Ruta del Archivo en Documentos Adjuntos  (NOTA:  Los Archivos no" &
    " se guardan en la Base de Datos)"
        Me.chkUtilRutaArch.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkUtilRutaArch.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkUtilRutaArch.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkUtilRutaArch.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkUtilRutaArch.Size = New System.Drawing.Size(644, 30)
        Me.chkUtilRutaArch.TabIndex = 1639
        Me.chkUtilRutaArch.Tag = ""
        '
        'chkImprimirCompoLoteAlb
        '
        Me.chkImprimirCompoLoteAlb.Location = New System.Drawing.Point(12, 72)
        Me.chkImprimirCompoLoteAlb.Name = "chkImprimirCompoLoteAlb"
        Me.chkImprimirCompoLoteAlb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimirCompoLoteAlb.Properties.Appearance.Options.UseFont = True
        Me.chkImprimirCompoLoteAlb.Properties.Appearance.Options.UseTextOptions = True
        Me.chkImprimirCompoLoteAlb.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkImprimirCompoLoteAlb.Properties.AutoHeight = False
        Me.chkImprimirCompoLoteAlb.Properties.Caption = "(3) - No Imprimir Composición Lote en los Albaranes"
        Me.chkImprimirCompoLoteAlb.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkImprimirCompoLoteAlb.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkImprimirCompoLoteAlb.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkImprimirCompoLoteAlb.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkImprimirCompoLoteAlb.Size = New System.Drawing.Size(644, 30)
        Me.chkImprimirCompoLoteAlb.TabIndex = 1766
        Me.chkImprimirCompoLoteAlb.Tag = ""
        '
        'chkMensajesVoz
        '
        Me.chkMensajesVoz.Location = New System.Drawing.Point(12, 222)
        Me.chkMensajesVoz.Name = "chkMensajesVoz"
        Me.chkMensajesVoz.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkMensajesVoz.Properties.Appearance.Options.UseFont = True
        Me.chkMensajesVoz.Properties.Appearance.Options.UseTextOptions = True
        Me.chkMensajesVoz.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkMensajesVoz.Properties.AutoHeight = False
        Me.chkMensajesVoz.Properties.Caption = "(8) - Reproducir los Mensajes por Voz"
        Me.chkMensajesVoz.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkMensajesVoz.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkMensajesVoz.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkMensajesVoz.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkMensajesVoz.Size = New System.Drawing.Size(644, 30)
        Me.chkMensajesVoz.TabIndex = 1652
        Me.chkMensajesVoz.Tag = ""
        '
        'chkImprimirCompoLoteFac
        '
        Me.chkImprimirCompoLoteFac.Location = New System.Drawing.Point(12, 102)
        Me.chkImprimirCompoLoteFac.Name = "chkImprimirCompoLoteFac"
        Me.chkImprimirCompoLoteFac.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImprimirCompoLoteFac.Properties.Appearance.Options.UseFont = True
        Me.chkImprimirCompoLoteFac.Properties.Appearance.Options.UseTextOptions = True
        Me.chkImprimirCompoLoteFac.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkImprimirCompoLoteFac.Properties.AutoHeight = False
        Me.chkImprimirCompoLoteFac.Properties.Caption = "(4) - No Imprimir Composición Lote en las Facturas"
        Me.chkImprimirCompoLoteFac.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkImprimirCompoLoteFac.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkImprimirCompoLoteFac.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkImprimirCompoLoteFac.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkImprimirCompoLoteFac.Size = New System.Drawing.Size(644, 30)
        Me.chkImprimirCompoLoteFac.TabIndex = 1767
        Me.chkImprimirCompoLoteFac.Tag = ""
        '
        'TabUtilidades
        '
        Me.TabUtilidades.Caption = "Utilidades"
        Me.TabUtilidades.Controls.Add(Me.PanelControl11)
        Me.TabUtilidades.ImageOptions.SvgImage = CType(resources.GetObject("TabUtilidades.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabUtilidades.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabUtilidades.Name = "TabUtilidades"
        Me.TabUtilidades.Size = New System.Drawing.Size(877, 589)
        '
        'PanelControl11
        '
        Me.PanelControl11.AccessibleName = "COLORSKIN"
        Me.PanelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl11.Controls.Add(Me.txtTiempoMensajes)
        Me.PanelControl11.Controls.Add(Me.chkSat)
        Me.PanelControl11.Controls.Add(Me.chkEntSalMatAlq)
        Me.PanelControl11.Controls.Add(Me.cmdReiniciarRejillas)
        Me.PanelControl11.Controls.Add(Me.chkCalendario)
        Me.PanelControl11.Controls.Add(Me.chkAutoCRM)
        Me.PanelControl11.Controls.Add(Me.chkSatCli)
        Me.PanelControl11.Controls.Add(Me.chkEventosActivos)
        Me.PanelControl11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(877, 589)
        Me.PanelControl11.TabIndex = 1847
        '
        'txtTiempoMensajes
        '
        Me.txtTiempoMensajes.EditValue = "0"
        Me.txtTiempoMensajes.Location = New System.Drawing.Point(12, 268)
        Me.txtTiempoMensajes.Name = "txtTiempoMensajes"
        Me.txtTiempoMensajes.Properties.AccessibleName = "Entero"
        Me.txtTiempoMensajes.Properties.AdvancedModeOptions.Label = "Tiempo de Duración de los Mensajes (1000=1 segundo)"
        Me.txtTiempoMensajes.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTiempoMensajes.Properties.Appearance.Options.UseFont = True
        Me.txtTiempoMensajes.Properties.AutoHeight = False
        Me.txtTiempoMensajes.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTiempoMensajes.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTiempoMensajes.Size = New System.Drawing.Size(428, 36)
        Me.txtTiempoMensajes.TabIndex = 1847
        Me.txtTiempoMensajes.Tag = ""
        '
        'cmdReiniciarRejillas
        '
        Me.cmdReiniciarRejillas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReiniciarRejillas.Appearance.Options.UseFont = True
        Me.cmdReiniciarRejillas.Appearance.Options.UseTextOptions = True
        Me.cmdReiniciarRejillas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdReiniciarRejillas.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdReiniciarRejillas.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReiniciarRejillas.AppearanceHovered.Options.UseFont = True
        Me.cmdReiniciarRejillas.AppearancePressed.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReiniciarRejillas.AppearancePressed.Options.UseFont = True
        Me.cmdReiniciarRejillas.ImageOptions.SvgImage = CType(resources.GetObject("cmdReiniciarRejillas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdReiniciarRejillas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdReiniciarRejillas.Location = New System.Drawing.Point(12, 214)
        Me.cmdReiniciarRejillas.Name = "cmdReiniciarRejillas"
        Me.cmdReiniciarRejillas.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdReiniciarRejillas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdReiniciarRejillas.Size = New System.Drawing.Size(184, 36)
        Me.cmdReiniciarRejillas.TabIndex = 1846
        Me.cmdReiniciarRejillas.Text = "Reiniciar Todas las Rejillas"
        '
        'chkSatCli
        '
        Me.chkSatCli.Location = New System.Drawing.Point(12, 102)
        Me.chkSatCli.Name = "chkSatCli"
        Me.chkSatCli.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSatCli.Properties.Appearance.Options.UseFont = True
        Me.chkSatCli.Properties.Appearance.Options.UseTextOptions = True
        Me.chkSatCli.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkSatCli.Properties.AutoHeight = False
        Me.chkSatCli.Properties.Caption = "(4) - Cargar el Módulo S.A.T. de Clientes al Iniciar la Aplicación"
        Me.chkSatCli.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkSatCli.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkSatCli.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkSatCli.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkSatCli.Size = New System.Drawing.Size(722, 30)
        Me.chkSatCli.TabIndex = 1845
        Me.chkSatCli.Tag = ""
        '
        'htmlTemplateForm
        '
        Me.htmlTemplateForm.Controls.Add(Me.PanelControl1)
        Me.htmlTemplateForm.Cursor = System.Windows.Forms.Cursors.Default
        Me.htmlTemplateForm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.htmlTemplateForm.HtmlTemplate.Styles = resources.GetString("htmlTemplateForm.HtmlTemplate.Styles")
        Me.htmlTemplateForm.HtmlTemplate.Template = resources.GetString("htmlTemplateForm.HtmlTemplate.Template")
        Me.htmlTemplateForm.Location = New System.Drawing.Point(0, 0)
        Me.htmlTemplateForm.Name = "htmlTemplateForm"
        Me.htmlTemplateForm.Size = New System.Drawing.Size(980, 830)
        Me.htmlTemplateForm.TabIndex = 1497
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.TabPane)
        Me.PanelControl1.Controls.Add(Me.PanelControl2)
        Me.PanelControl1.Location = New System.Drawing.Point(56, 111)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(877, 679)
        Me.PanelControl1.TabIndex = 15
        Me.svgImages.Add("Close", CType(resources.GetObject("svgImages.Close"), DevExpress.Utils.Svg.SvgImage))
        '
        'chkAutoDevEan
        '
        Me.chkAutoDevEan.Location = New System.Drawing.Point(13, 332)
        Me.chkAutoDevEan.Name = "chkAutoDevEan"
        Me.chkAutoDevEan.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoDevEan.Properties.Appearance.Options.UseFont = True
        Me.chkAutoDevEan.Properties.Appearance.Options.UseTextOptions = True
        Me.chkAutoDevEan.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkAutoDevEan.Properties.AutoHeight = False
        Me.chkAutoDevEan.Properties.Caption = "(6) - Realizar la Devolución del Código de Barras Alquilado al Leerlo en una Orden" &
    " de Salida de Material."
        Me.chkAutoDevEan.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAutoDevEan.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.Orange
        Me.chkAutoDevEan.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.SystemColors.ButtonFace
        Me.chkAutoDevEan.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkAutoDevEan.Size = New System.Drawing.Size(625, 30)
        Me.chkAutoDevEan.TabIndex = 1776
        Me.chkAutoDevEan.Tag = ""
        '
        'frmConfiUsuarios
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(980, 830)
        Me.Controls.Add(Me.htmlTemplateForm)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmConfiUsuarios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.PicFirmaPDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnvioDirectoMO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCuentaEmailUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCtaEmailPred.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSMTPGM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUsuarioEmpresa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPuertoGM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseña.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraseñaGM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPuerto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEmail.ResumeLayout(False)
        Me.TabEmail.PerformLayout()
        CType(Me.PanelControl10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl10.ResumeLayout(False)
        CType(Me.txtCuentaEmailUsuarioGM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSSLGM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSSL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSMTP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRestoDocu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEtiqueta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFactuCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFactuVentas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAlbaCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboAlbaVentas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPedidoCompras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPediVentas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPresuCompras.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPresuVentas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TamImpresoras.ResumeLayout(False)
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        CType(Me.memReclamImpago2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memReclamImpago1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemReclamaciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSinOtroParti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLeAdjuntamos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepaComercial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabEncabezados.ResumeLayout(False)
        CType(Me.txtResumenEventos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAlaAtencion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvisoProxEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPresupuesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeAlquiler.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPedido.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeVenta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAlbaran.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeCompra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFactura.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGoogleCalendario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.txtClaveAdmin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAlquiler.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        CType(Me.PanelControl8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl8.ResumeLayout(False)
        CType(Me.txtAvisoEmailSalMat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvisoEmailEntMat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIncluirPre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDesglosarDiasFMD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkInfoFecFinalPedProv.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUsarFechaRecyDev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEntSalMatAlq.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClaveBlocSalidasAlma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFuenteSize.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.feFuente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueSerieVentas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewSerie, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPermisos.ResumeLayout(False)
        CType(Me.PanelOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelOpciones.ResumeLayout(False)
        CType(Me.slueGrupoUsuarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueGrupoUsuariosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoDevolTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalGralOperariosEvento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoVerPrecios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalGralPagos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoElimDocNiDetal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalGralCobros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIgualarPed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGoogleDrive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalGralCitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoAltasFacturas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMostrarPreciosHR.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEmimRefPendSalir.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCopiarEan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAccesoEstraFinan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEventosActivos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFormaPagoCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboOrdenDoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaImagenEspera.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRutaPDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCdCaja.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaInicioView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCalendario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMultiUsuCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNoElimEvenCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCrm.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.chkOtraPantallaCRM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.slueEtapaConfirmado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaConfirmadoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaRechazado.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueEtapaRechazadoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirLote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSilenciar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUsarFirmaDig.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirCompoLotePed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirCompoLotePre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCategoria.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewAlmacen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabInfo.ResumeLayout(False)
        CType(Me.HtmlContentControl25, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl25.ResumeLayout(False)
        CType(Me.PanelUsu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelUsu.ResumeLayout(False)
        CType(Me.rgIdioma.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsuario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAlmacen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDepartamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFoto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContraUsu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAdjuntos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAdjuntosView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane.ResumeLayout(False)
        Me.TabOpciones1.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.chkTextoMayusculas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.cboFormaPagoPro.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIntrRefPosicion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUtilRutaArch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirCompoLoteAlb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMensajesVoz.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImprimirCompoLoteFac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabUtilidades.ResumeLayout(False)
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        CType(Me.txtTiempoMensajes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSatCli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.htmlTemplateForm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.htmlTemplateForm.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.svgImages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoDevEan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
