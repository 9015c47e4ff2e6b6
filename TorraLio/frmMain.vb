Imports FUNCIONES.Funciones

Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region " Windows Form Designer generated code "

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim PushTransition1 As DevExpress.Utils.Animation.PushTransition = New DevExpress.Utils.Animation.PushTransition()
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnPartEstad)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btnCoef)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Auxiliares"
        '
        'rpAlmacen
        '
        Me.rpAlmacen.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpAlmacen.Appearance.Options.UseFont = True
        Me.rpAlmacen.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpAlmacen.AppearanceHovered.Options.UseFont = True
        Me.rpAlmacen.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpAlmacen.AppearanceSelected.Options.UseFont = True
        Me.rpAlmacen.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup3, Me.RibbonPageGroup11})
        Me.rpAlmacen.Name = "rpAlmacen"
        Me.rpAlmacen.Text = "Almacén"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnSubItem)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnLotes)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnAgrupaciones)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Ficheros Almacén"
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnAvisosAlquileres)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnEventosActivos)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnEan)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnFaltasDispo)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.bbFaltasMatPedidos)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnOrdenRepar)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnDisponibilidad)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnAlertas)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.nbReclamacionesAlq)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnEnRevision)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnAvisosEnvioSat)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnSatClientes)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.cmdAgendPend)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnInventario)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnDevolMasiva)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnTraspasoEntreAlm)
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnBloqueoAlmacen)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.Text = "Utilidades Almacenes"
        '
        'rpFacturacion
        '
        Me.rpFacturacion.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpFacturacion.Appearance.Options.UseFont = True
        Me.rpFacturacion.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpFacturacion.AppearanceHovered.Options.UseFont = True
        Me.rpFacturacion.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpFacturacion.AppearanceSelected.Options.UseFont = True
        Me.rpFacturacion.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup5, Me.RibbonPageGroup21, Me.RibbonPageGroup6})
        Me.rpFacturacion.Name = "rpFacturacion"
        Me.rpFacturacion.Text = "Facturación"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnPresupuestosV)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnPedidosV)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnAlbaranesV)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btnFacturasV)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.Text = "Documentos de Clientes"
        '
        'RibbonPageGroup21
        '
        Me.RibbonPageGroup21.AllowTextClipping = False
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnControlDocumentos)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.nbFusionarPreCli)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnInfoDia)
        Me.RibbonPageGroup21.ItemLinks.Add(Me.btnImprimirAuto)
        Me.RibbonPageGroup21.Name = "RibbonPageGroup21"
        Me.RibbonPageGroup21.Text = "Utilidades de Facturación"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnPresupuestosC)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnPedidosC)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnAlbaranesC)
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnFacturasC)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "Documentos de Proveedores"
        '
        'rpContabilidad
        '
        Me.rpContabilidad.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpContabilidad.Appearance.Options.UseFont = True
        Me.rpContabilidad.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpContabilidad.AppearanceHovered.Options.UseFont = True
        Me.rpContabilidad.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpContabilidad.AppearanceSelected.Options.UseFont = True
        Me.rpContabilidad.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup15, Me.RibbonPageGroup16, Me.RibbonPageGroup7, Me.RibbonPageGroup13, Me.RibbonPageGroup8, Me.RibbonPageGroup4})
        Me.rpContabilidad.Name = "rpContabilidad"
        Me.rpContabilidad.Text = "Tesorería"
        '
        'RibbonPageGroup15
        '
        Me.RibbonPageGroup15.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btnDiario)
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btnTraspasoAsi)
        Me.RibbonPageGroup15.ItemLinks.Add(Me.btnIntroAsientos)
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.Text = "Contabilidad"
        '
        'RibbonPageGroup16
        '
        Me.RibbonPageGroup16.AllowTextClipping = False
        Me.RibbonPageGroup16.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup16.ItemLinks.Add(Me.btnGestionCajas)
        Me.RibbonPageGroup16.ItemLinks.Add(Me.btnIvaCaja)
        Me.RibbonPageGroup16.Name = "RibbonPageGroup16"
        Me.RibbonPageGroup16.Text = "Cajas de Cobro y Pago"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.AllowTextClipping = False
        Me.RibbonPageGroup7.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnTesoreriaCli)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnTesoreriaPro)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnImpagados)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnFactuSinVtos)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Tesorería"
        '
        'RibbonPageGroup13
        '
        Me.RibbonPageGroup13.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btn111)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btn303)
        Me.RibbonPageGroup13.ItemLinks.Add(Me.btn347)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.Text = "Modelos"
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnRemesasClientes)
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnRemesaPagare)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.Text = "Remesas"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnTiposIva)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnFormasPago)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnCajas)
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btnCtasContables)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.Text = "Ficheros Contabilidad"
        '
        'rpUtilidades
        '
        Me.rpUtilidades.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpUtilidades.Appearance.Options.UseFont = True
        Me.rpUtilidades.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpUtilidades.AppearanceHovered.Options.UseFont = True
        Me.rpUtilidades.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpUtilidades.AppearanceSelected.Options.UseFont = True
        Me.rpUtilidades.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup18, Me.RibbonPageGroup10, Me.RibbonPageGroup17, Me.RibbonPageGroup12, Me.rpgMenuHisto})
        Me.rpUtilidades.Name = "rpUtilidades"
        Me.rpUtilidades.Text = "Utilidades"
        '
        'RibbonPageGroup18
        '
        Me.RibbonPageGroup18.AllowTextClipping = False
        Me.RibbonPageGroup18.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnHojaCalculo)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnProcesadorTexto)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnPDF)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnUnirPdf)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnVisorMSGOutlook)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnOrganigramas)
        Me.RibbonPageGroup18.ItemLinks.Add(Me.btnAlmacenArchivos)
        Me.RibbonPageGroup18.Name = "RibbonPageGroup18"
        Me.RibbonPageGroup18.Text = "Oficina"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnArchivarDoc)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.cmdTodoMoviDocs)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnContratos)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnIncidencias)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnMailing)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.btnAvisos)
        Me.RibbonPageGroup10.ItemLinks.Add(Me.cmdControlHorario)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.Text = "Utilidades"
        '
        'RibbonPageGroup17
        '
        Me.RibbonPageGroup17.AllowTextClipping = False
        Me.RibbonPageGroup17.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnComprasVentas)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnComparativaAlq)
        Me.RibbonPageGroup17.ItemLinks.Add(Me.btnFactuPorAños)
        Me.RibbonPageGroup17.Name = "RibbonPageGroup17"
        Me.RibbonPageGroup17.Text = "Estadísticas"
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarSubItem3)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.Text = "Financiera"
        '
        'rpgMenuHisto
        '
        Me.rpgMenuHisto.AllowTextClipping = False
        Me.rpgMenuHisto.ItemLinks.Add(Me.MenuHisto)
        Me.rpgMenuHisto.Name = "rpgMenuHisto"
        Me.rpgMenuHisto.Text = "Histórico de Movimientos"
        Me.rpgMenuHisto.Visible = False
        '
        'rpCalendarios
        '
        Me.rpCalendarios.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpCalendarios.Appearance.Options.UseFont = True
        Me.rpCalendarios.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpCalendarios.AppearanceHovered.Options.UseFont = True
        Me.rpCalendarios.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpCalendarios.AppearanceSelected.Options.UseFont = True
        Me.rpCalendarios.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup22})
        Me.rpCalendarios.Name = "rpCalendarios"
        Me.rpCalendarios.Text = "Calendarios"
        '
        'RibbonPageGroup22
        '
        Me.RibbonPageGroup22.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnCalendarioCRM)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnConcepVaca)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnCalendarioHR)
        Me.RibbonPageGroup22.ItemLinks.Add(Me.btnCalenGeral)
        Me.RibbonPageGroup22.Name = "RibbonPageGroup22"
        Me.RibbonPageGroup22.Text = "Calendarios"
        '
        'rpCRM
        '
        Me.rpCRM.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rpCRM.Appearance.Options.UseFont = True
        Me.rpCRM.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpCRM.AppearanceHovered.Options.UseFont = True
        Me.rpCRM.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.rpCRM.AppearanceSelected.Options.UseFont = True
        Me.rpCRM.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup26, Me.RibbonPageGroup27, Me.RibbonPageGroup24})
        Me.rpCRM.Name = "rpCRM"
        Me.rpCRM.Text = "C.R.M."
        '
        'RibbonPageGroup26
        '
        Me.RibbonPageGroup26.AllowTextClipping = False
        Me.RibbonPageGroup26.ItemLinks.Add(Me.btnCRM)
        Me.RibbonPageGroup26.ItemLinks.Add(Me.btnResumenGastosEventos)
        Me.RibbonPageGroup26.Name = "RibbonPageGroup26"
        Me.RibbonPageGroup26.Text = "C.R.M."
        '
        'RibbonPageGroup27
        '
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnEventos)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnEtapas)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnTecnicos)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnEspacios)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.btnWeddingPlanner)
        Me.RibbonPageGroup27.ItemLinks.Add(Me.bbiOrignenes)
        Me.RibbonPageGroup27.Name = "RibbonPageGroup27"
        Me.RibbonPageGroup27.Text = "Ficheros C.R.M."
        '
        'RibbonPageGroup24
        '
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnImportarCRM)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnEventosRef)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnEventosPOrdiasOper)
        Me.RibbonPageGroup24.ItemLinks.Add(Me.btnNominaServAlqCRM)
        Me.RibbonPageGroup24.Name = "RibbonPageGroup24"
        Me.RibbonPageGroup24.Text = "Utilidades C.R.M."
        '
        'RepositoryItemPictureEdit1
        '
        Me.RepositoryItemPictureEdit1.Name = "RepositoryItemPictureEdit1"
        Me.RepositoryItemPictureEdit1.NullText = " "
        Me.RepositoryItemPictureEdit1.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        '
        'RepositoryItemButtonEdit1
        '
        Me.RepositoryItemButtonEdit1.AutoHeight = False
        Me.RepositoryItemButtonEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.RepositoryItemButtonEdit1.Name = "RepositoryItemButtonEdit1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bbiCambioConexion)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bbiAvisos)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.btnTextoBarra)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarraProgresoMain)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bsInformes)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.bbActualizarAhora)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarEditItem1)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 808)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1868, 24)
        '
        'PanelActu
        '
        Me.PanelActu.AccessibleName = "COLORSKIN"
        Me.PanelActu.Controls.Add(Me.DocNovedades)
        Me.PanelActu.Controls.Add(Me.PanelControl1)
        Me.PanelActu.Location = New System.Drawing.Point(59, 259)
        Me.PanelActu.Name = "PanelActu"
        Me.PanelActu.Size = New System.Drawing.Size(992, 461)
        Me.PanelActu.TabIndex = 9
        Me.PanelActu.Visible = False
        '
        'DocNovedades
        '
        Me.DocNovedades.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DocNovedades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DocNovedades.Location = New System.Drawing.Point(2, 131)
        Me.DocNovedades.MenuManager = Me.RibbonControl1
        Me.DocNovedades.Name = "DocNovedades"
        Me.DocNovedades.Options.BookmarkMouseDoubleClick = False
        Me.DocNovedades.Options.HorizontalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.DocNovedades.Options.VerticalRuler.Visibility = DevExpress.XtraRichEdit.RichEditRulerVisibility.Hidden
        Me.DocNovedades.Size = New System.Drawing.Size(988, 328)
        Me.DocNovedades.TabIndex = 1452
        Me.DocNovedades.Unit = DevExpress.Office.DocumentUnit.Millimeter
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Black
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.cmdActuualizar)
        Me.PanelControl1.Controls.Add(Me.PictureEdit1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl1.Location = New System.Drawing.Point(2, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(988, 129)
        Me.PanelControl1.TabIndex = 1451
        '
        'cmdActuualizar
        '
        Me.cmdActuualizar.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActuualizar.Appearance.Options.UseFont = True
        Me.cmdActuualizar.Appearance.Options.UseTextOptions = True
        Me.cmdActuualizar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdActuualizar.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuualizar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuualizar.ImageOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.cmdActuualizar.Location = New System.Drawing.Point(202, 62)
        Me.cmdActuualizar.Name = "cmdActuualizar"
        Me.cmdActuualizar.Size = New System.Drawing.Size(182, 51)
        Me.cmdActuualizar.TabIndex = 1446
        Me.cmdActuualizar.Text = "ACTUALIZAR"
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = resources.GetObject("PictureEdit1.EditValue")
        Me.PictureEdit1.Location = New System.Drawing.Point(40, 12)
        Me.PictureEdit1.MenuManager = Me.RibbonControl1
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Black
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.InitialImageOptions.Image = CType(resources.GetObject("PictureEdit1.Properties.InitialImageOptions.Image"), System.Drawing.Image)
        Me.PictureEdit1.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.PictureEdit1.Size = New System.Drawing.Size(107, 113)
        Me.PictureEdit1.TabIndex = 0
        '
        'documentManager
        '
        Me.documentManager.MdiParent = Me
        Me.documentManager.MenuManager = Me.RibbonControl1
        Me.documentManager.View = Me.tabbedView
        Me.documentManager.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.tabbedView, Me.NoDocumentsView1})
        '
        'tabbedView
        '
        Me.tabbedView.Style = DevExpress.XtraBars.Docking2010.Views.DockingViewStyle.Light
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "RibbonPage2"
        '
        'TimerGC
        '
        Me.TimerGC.Enabled = True
        Me.TimerGC.Interval = 60000
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "RibbonPage3"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.Name = "PopupMenu1"
        Me.PopupMenu1.Ribbon = Me.RibbonControl1
        '
        'PopupMenu2
        '
        Me.PopupMenu2.Name = "PopupMenu2"
        Me.PopupMenu2.Ribbon = Me.RibbonControl1
        '
        'WorkspaceManager1
        '
        Me.WorkspaceManager1.TargetControl = Me
        Me.WorkspaceManager1.TransitionType = PushTransition1
        '
        'GalleryDropDown1
        '
        Me.GalleryDropDown1.Name = "GalleryDropDown1"
        Me.GalleryDropDown1.Ribbon = Me.RibbonControl1
        '
        'RepositoryItemRibbonSearchEdit1
        '
        Me.RepositoryItemRibbonSearchEdit1.AllowFocused = False
        Me.RepositoryItemRibbonSearchEdit1.AutoHeight = False
        Me.RepositoryItemRibbonSearchEdit1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.RepositoryItemRibbonSearchEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, True, EditorButtonImageOptions1, DevExpress.Utils.KeyShortcut.Empty, SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, False, False, EditorButtonImageOptions2, DevExpress.Utils.KeyShortcut.Empty, SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "close and go back", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.RepositoryItemRibbonSearchEdit1.Name = "RepositoryItemRibbonSearchEdit1"
        Me.RepositoryItemRibbonSearchEdit1.NullText = "Search"
        '
        'btnRutas
        '
        Me.btnRutas.Caption = "Rutas"
        Me.btnRutas.Id = 6
        Me.btnRutas.ImageOptions.Image = CType(resources.GetObject("btnRutas.ImageOptions.Image"), System.Drawing.Image)
        Me.btnRutas.ImageOptions.LargeImage = CType(resources.GetObject("btnRutas.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.btnRutas.ImageOptions.SvgImage = CType(resources.GetObject("btnRutas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnRutas.ItemAppearance.Hovered.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRutas.ItemAppearance.Hovered.Options.UseFont = True
        Me.btnRutas.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.btnRutas.ItemAppearance.Normal.Options.UseFont = True
        Me.btnRutas.Name = "btnRutas"
        '
        'RibbonPageGroup31
        '
        Me.RibbonPageGroup31.AllowTextClipping = False
        Me.RibbonPageGroup31.Name = "RibbonPageGroup31"
        Me.RibbonPageGroup31.Text = "Utilidades ISO 9001"
        '
        'TimerMemoria
        '
        Me.TimerMemoria.Enabled = True
        Me.TimerMemoria.Interval = 1000
        '
        'ToastNotificationsManager1
        '
        Me.ToastNotificationsManager1.ApplicationIconPath = "Info_16x16"
        Me.ToastNotificationsManager1.ApplicationId = "1ce9e75b-b31c-4870-a8f9-573c238c185b"
        Me.ToastNotificationsManager1.ApplicationName = "TorraLio"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'cboSelCalendarios
        '
        Me.cboSelCalendarios.FormattingEnabled = True
        Me.cboSelCalendarios.Location = New System.Drawing.Point(1136, 231)
        Me.cboSelCalendarios.Name = "cboSelCalendarios"
        Me.cboSelCalendarios.Size = New System.Drawing.Size(469, 21)
        Me.cboSelCalendarios.TabIndex = 1484
        Me.cboSelCalendarios.Visible = False
        '
        'btnUnirPdf
        '
        Me.btnUnirPdf.Caption = "Unir PDFs"
        Me.btnUnirPdf.Id = 341
        Me.btnUnirPdf.ImageOptions.SvgImage = CType(resources.GetObject("btnUnirPdf.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnUnirPdf.Name = "btnUnirPdf"
        '
        'frmMain
        '
        Me.AllowDraggingByPageCategory = DevExpress.Utils.DefaultBoolean.[True]
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[True]
        Me.Appearance.BackColor = System.Drawing.Color.Black
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayoutStore = System.Windows.Forms.ImageLayout.Center
        Me.BackgroundImageStore = CType(resources.GetObject("$this.BackgroundImageStore"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(1868, 832)
        Me.Controls.Add(Me.PanelActu)
        Me.Controls.Add(Me.cboSelCalendarios)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("frmMain.IconOptions.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Ribbon = Me.RibbonControl1
        Me.StatusBar = Me.RibbonStatusBar1
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelActu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelActu.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.documentManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabbedView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoDocumentsView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GalleryDropDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRibbonSearchEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToastNotificationsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region



    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Public, so other forms can read or set it. It starts False until assigned.
    ''' </summary>
    Public bRibonNoVisible As Boolean
    ''' <summary>
    ''' Controls on this form belong to the UI thread. Code running on this thread must go through
    ''' Invoke or BeginInvoke before touching any of them. The field stays Nothing until a thread is
    ''' assigned, so check it before calling IsAlive or Join. A thread left as a foreground thread
    ''' keeps the process running after this form closes unless IsBackground is set.
    ''' </summary>
    Dim trdFTP As System.Threading.Thread
    ''' <summary>
    ''' Private to frmMain, so only code in this partial class can read or change it. The public
    ''' flag above is different, since other forms can reach that one. As a Long it holds a 64-bit
    ''' signed value. It starts at zero until something assigns it.
    ''' </summary>
    Private nTiempoMensajeGPS As Long

    ''' <summary>
    ''' Win32 call that sets the working set limits of a process. Passing -1 for both sizes asks
    ''' Windows to trim the working set. That only pages memory out: it frees no managed objects,
    ''' and pages touched again are faulted back in. It returns zero on failure and throws nothing,
    ''' so a caller that ignores the result never learns the call failed. Ansi only affects string
    ''' marshalling, and none of these parameters are strings.
    ''' </summary>
    Private Declare Ansi Function SetProcessWorkingSetSize Lib "kernel32.dll" (ByVal process As IntPtr, ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) As Integer
End Class
