Partial Class frmAlbaranesClientes
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlbaranesClientes))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        '
        'PanelControl5
        '
        Me.PanelControl5.Controls.Add(Me.tnpBotonera)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(1898, 48)
        Me.PanelControl5.TabIndex = 2514
        '
        'LabelControl25
        '
        Me.LabelControl25.AccessibleName = "NOCAMBIAR"
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Red
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(1898, 4)
        Me.LabelControl25.TabIndex = 2523
        '
        'ddOpciones
        '
        Me.ddOpciones.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.ddOpciones.Appearance.Options.UseFont = True
        Me.ddOpciones.DropDownControl = Me.PopupMenu1
        Me.ddOpciones.ImageOptions.SvgImage = CType(resources.GetObject("ddOpciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ddOpciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.ddOpciones.Location = New System.Drawing.Point(1588, 3)
        Me.ddOpciones.Name = "ddOpciones"
        Me.ddOpciones.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.ddOpciones.Size = New System.Drawing.Size(132, 36)
        Me.ddOpciones.TabIndex = 2481
        Me.ddOpciones.Text = "Opciones"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.cmdFicha), New DevExpress.XtraBars.LinkPersistInfo(Me.nbCambioEmpresa), New DevExpress.XtraBars.LinkPersistInfo(Me.btnCambiarSerie), New DevExpress.XtraBars.LinkPersistInfo(Me.nbDuplicarDoc), New DevExpress.XtraBars.LinkPersistInfo(Me.nbActuNomCliente), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdAnularPendientes), New DevExpress.XtraBars.LinkPersistInfo(Me.nbInformes), New DevExpress.XtraBars.LinkPersistInfo(Me.nbVinculos), New DevExpress.XtraBars.LinkPersistInfo(Me.cmdActuCondiciones), New DevExpress.XtraBars.LinkPersistInfo(Me.bbDocDeDoc)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'cmdFicha
        '
        Me.cmdFicha.Caption = "Abrir Ficha del Cliente"
        Me.cmdFicha.Id = 24
        Me.cmdFicha.ImageOptions.SvgImage = CType(resources.GetObject("cmdFicha.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdFicha.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdFicha.ItemAppearance.Normal.Options.UseFont = True
        Me.cmdFicha.Name = "cmdFicha"
        '
        'nbCambioEmpresa
        '
        Me.nbCambioEmpresa.Caption = "Cambiar de Cliente este Albarán"
        Me.nbCambioEmpresa.Id = 25
        Me.nbCambioEmpresa.ImageOptions.SvgImage = CType(resources.GetObject("nbCambioEmpresa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbCambioEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbCambioEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.nbCambioEmpresa.Name = "nbCambioEmpresa"
        '
        'btnCambiarSerie
        '
        Me.btnCambiarSerie.Caption = "Cambiar la Serie del Albarán"
        Me.btnCambiarSerie.Id = 21
        Me.btnCambiarSerie.ImageOptions.SvgImage = CType(resources.GetObject("btnCambiarSerie.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnCambiarSerie.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.btnCambiarSerie.ItemAppearance.Normal.Options.UseFont = True
        Me.btnCambiarSerie.Name = "btnCambiarSerie"
        '
        'nbDuplicarDoc
        '
        Me.nbDuplicarDoc.Caption = "Duplicar este Albarán"
        Me.nbDuplicarDoc.Id = 23
        Me.nbDuplicarDoc.ImageOptions.SvgImage = CType(resources.GetObject("nbDuplicarDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbDuplicarDoc.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbDuplicarDoc.ItemAppearance.Normal.Options.UseFont = True
        Me.nbDuplicarDoc.Name = "nbDuplicarDoc"
        '
        'nbActuNomCliente
        '
        Me.nbActuNomCliente.Caption = "Unificar Nombre del Cliente"
        Me.nbActuNomCliente.Id = 28
        Me.nbActuNomCliente.ImageOptions.SvgImage = CType(resources.GetObject("nbActuNomCliente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbActuNomCliente.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbActuNomCliente.ItemAppearance.Normal.Options.UseFont = True
        Me.nbActuNomCliente.Name = "nbActuNomCliente"
        '
        'cmdAnularPendientes
        '
        Me.cmdAnularPendientes.Caption = "Anular Artículos Pendientes de Realizar Factura"
        Me.cmdAnularPendientes.Id = 32
        Me.cmdAnularPendientes.ImageOptions.SvgImage = CType(resources.GetObject("cmdAnularPendientes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAnularPendientes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdAnularPendientes.ItemAppearance.Normal.Options.UseFont = True
        Me.cmdAnularPendientes.Name = "cmdAnularPendientes"
        '
        'nbInformes
        '
        Me.nbInformes.Caption = "Informes y Listados de Albaranes"
        Me.nbInformes.Id = 29
        Me.nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInformes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbInformes.ItemAppearance.Normal.Options.UseFont = True
        Me.nbInformes.Name = "nbInformes"
        '
        'nbVinculos
        '
        Me.nbVinculos.Caption = "Documentos Vinculados a este Albarán"
        Me.nbVinculos.Id = 30
        Me.nbVinculos.ImageOptions.SvgImage = CType(resources.GetObject("nbVinculos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbVinculos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbVinculos.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbVinculos.ItemAppearance.Normal.Options.UseFont = True
        Me.nbVinculos.Name = "nbVinculos"
        '
        'cmdActuCondiciones
        '
        Me.cmdActuCondiciones.Caption = "Actualizar Condiciones de Precio y Descuento del Cliente"
        Me.cmdActuCondiciones.Id = 31
        Me.cmdActuCondiciones.ImageOptions.SvgImage = CType(resources.GetObject("cmdActuCondiciones.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActuCondiciones.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActuCondiciones.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdActuCondiciones.ItemAppearance.Normal.Options.UseFont = True
        Me.cmdActuCondiciones.Name = "cmdActuCondiciones"
        '
        'bbDocDeDoc
        '
        Me.bbDocDeDoc.Caption = "Incluir Pedidos"
        Me.bbDocDeDoc.Id = 33
        Me.bbDocDeDoc.ImageOptions.SvgImage = CType(resources.GetObject("bbDocDeDoc.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.bbDocDeDoc.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bbDocDeDoc.ItemAppearance.Normal.Options.UseFont = True
        Me.bbDocDeDoc.Name = "bbDocDeDoc"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.btnCambiarSerie, Me.nbDuplicarDoc, Me.cmdFicha, Me.nbCambioEmpresa, Me.nbActuNomCliente, Me.nbInformes, Me.nbVinculos, Me.cmdActuCondiciones, Me.cmdAnularPendientes, Me.bbDocDeDoc})
        Me.BarManager1.MaxItemId = 34
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(1928, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 767)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1928, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 767)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1928, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 767)
        '
        'TileNavCategory11
        '
        Me.TileNavCategory11.Name = "TileNavCategory11"
        Me.TileNavCategory11.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'PanelCabecera
        '
        Me.PanelCabecera.AccessibleName = "COLORSKIN"
        Me.PanelCabecera.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelCabecera.Controls.Add(Me.TabCabecera)
        Me.PanelCabecera.Controls.Add(Me.PanelControl6)
        Me.PanelCabecera.Controls.Add(Me.PanelControl5)
        Me.PanelCabecera.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelCabecera.Location = New System.Drawing.Point(0, 0)
        Me.PanelCabecera.Name = "PanelCabecera"
        Me.PanelCabecera.Size = New System.Drawing.Size(1898, 272)
        Me.PanelCabecera.TabIndex = 2542
        '
        'TabCabecera
        '
        Me.TabCabecera.Controls.Add(Me.TabDocumento)
        Me.TabCabecera.Controls.Add(Me.TabDatos)
        Me.TabCabecera.Controls.Add(Me.TabArticulos)
        Me.TabCabecera.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabCabecera.Location = New System.Drawing.Point(144, 48)
        Me.TabCabecera.Name = "TabCabecera"
        Me.TabCabecera.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabCabecera.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabDocumento, Me.TabDatos, Me.TabArticulos})
        Me.TabCabecera.RegularSize = New System.Drawing.Size(1754, 224)
        Me.TabCabecera.SelectedPage = Me.TabDocumento
        Me.TabCabecera.Size = New System.Drawing.Size(1754, 224)
        Me.TabCabecera.TabIndex = 2519
        Me.TabCabecera.Text = "TabPane2"
        '
        'TabDocumento
        '
        Me.TabDocumento.Caption = "Albarán"
        Me.TabDocumento.Controls.Add(Me.PanelControl2)
        Me.TabDocumento.ImageOptions.SvgImage = CType(resources.GetObject("TabDocumento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabDocumento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabDocumento.Name = "TabDocumento"
        Me.TabDocumento.Size = New System.Drawing.Size(1754, 183)
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.HtmlContentControl6)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(1754, 183)
        Me.PanelControl2.TabIndex = 0
        '
        'HtmlContentControl6
        '
        Me.HtmlContentControl6.Controls.Add(Me.PanelReferencia)
        Me.HtmlContentControl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl6.HtmlTemplate.Styles = resources.GetString("HtmlContentControl6.HtmlTemplate.Styles")
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<input name=""PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(0, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1754, 183)
        Me.HtmlContentControl6.TabIndex = 2587
        '
        'PanelReferencia
        '
        Me.PanelReferencia.AccessibleName = "TRANSPARENTE"
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.LabelControl18)
        Me.PanelReferencia.Controls.Add(Me.LabelControl15)
        Me.PanelReferencia.Controls.Add(Me.btnActuFechas)
        Me.PanelReferencia.Controls.Add(Me.lblColorTipoEvento)
        Me.PanelReferencia.Controls.Add(Me.dtFechaInicio)
        Me.PanelReferencia.Controls.Add(Me.txtNumero)
        Me.PanelReferencia.Controls.Add(Me.tnpAlquiler)
        Me.PanelReferencia.Controls.Add(Me.chkAsistenciaTecnica)
        Me.PanelReferencia.Controls.Add(Me.deFRecogida)
        Me.PanelReferencia.Controls.Add(Me.picVerFirma)
        Me.PanelReferencia.Controls.Add(Me.dtFechaDesmontaje)
        Me.PanelReferencia.Controls.Add(Me.txtAño)
        Me.PanelReferencia.Controls.Add(Me.chkImpreso)
        Me.PanelReferencia.Controls.Add(Me.slueSerie)
        Me.PanelReferencia.Controls.Add(Me.memNotasInfo)
        Me.PanelReferencia.Controls.Add(Me.dtFechaDevol)
        Me.PanelReferencia.Controls.Add(Me.dtFechaMontaje)
        Me.PanelReferencia.Controls.Add(Me.chkEnviado)
        Me.PanelReferencia.Controls.Add(Me.nbInfoPendientes)
        Me.PanelReferencia.Controls.Add(Me.slueEvento)
        Me.PanelReferencia.Controls.Add(Me.dtFecha)
        Me.PanelReferencia.Controls.Add(Me.slueNombre)
        Me.PanelReferencia.Controls.Add(Me.memNotas)
        Me.PanelReferencia.Controls.Add(Me.deFDevolucion)
        Me.PanelReferencia.Controls.Add(Me.dtFechaAux)
        Me.PanelReferencia.Controls.Add(Me.txtIdEvento)
        Me.PanelReferencia.Controls.Add(Me.memObservaciones)
        Me.PanelReferencia.Controls.Add(Me.LabelControl13)
        Me.PanelReferencia.Controls.Add(Me.LabelControl4)
        Me.PanelReferencia.Controls.Add(Me.ddOpciones)
        Me.PanelReferencia.Controls.Add(Me.LabelControl3)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1732, 160)
        Me.PanelReferencia.TabIndex = 2472
        '
        'LabelControl18
        '
        Me.LabelControl18.AccessibleName = "COLORSKIN"
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.Appearance.Options.UseForeColor = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.Location = New System.Drawing.Point(700, 51)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(108, 36)
        Me.LabelControl18.TabIndex = 2494
        '
        'LabelControl15
        '
        Me.LabelControl15.AccessibleName = "COLORSKIN"
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseForeColor = True
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Location = New System.Drawing.Point(85, 125)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(370, 36)
        Me.LabelControl15.TabIndex = 2493
        '
        'btnActuFechas
        '
        Me.btnActuFechas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnActuFechas.Appearance.Options.UseFont = True
        Me.btnActuFechas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnActuFechas.ImageOptions.SvgImage = CType(resources.GetObject("btnActuFechas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnActuFechas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnActuFechas.Location = New System.Drawing.Point(428, 51)
        Me.btnActuFechas.Name = "btnActuFechas"
        Me.btnActuFechas.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnActuFechas.Size = New System.Drawing.Size(27, 36)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage8"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Acción:"
        ToolTipItem1.Text = "Iguala la Fecha de Inicio y Fin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "en todas las L" &
            "íneas de detalle"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.btnActuFechas.SuperTip = SuperToolTip1
        Me.btnActuFechas.TabIndex = 1826
        '
        'lblColorTipoEvento
        '
        Me.lblColorTipoEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lblColorTipoEvento.Appearance.Options.UseFont = True
        Me.lblColorTipoEvento.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblColorTipoEvento.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblColorTipoEvento.Location = New System.Drawing.Point(1, 85)
        Me.lblColorTipoEvento.Name = "lblColorTipoEvento"
        Me.lblColorTipoEvento.Size = New System.Drawing.Size(183, 1)
        Me.lblColorTipoEvento.TabIndex = 2479
        '
        'dtFechaInicio
        '
        Me.dtFechaInicio.EditValue = ""
        Me.dtFechaInicio.EnterMoveNextControl = True
        Me.dtFechaInicio.Location = New System.Drawing.Point(186, 51)
        Me.dtFechaInicio.Name = "dtFechaInicio"
        Me.dtFechaInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtFechaInicio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaInicio.Properties.Appearance.Options.UseFont = True
        Me.dtFechaInicio.Properties.AutoHeight = False
        Me.dtFechaInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaInicio.Properties.EditFormat.FormatString = ""
        Me.dtFechaInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaInicio.Properties.UseReadOnlyAppearance = False
        Me.dtFechaInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtFechaInicio.TabIndex = 1816
        Me.dtFechaInicio.Tag = ""
        Me.dtFechaInicio.ToolTipTitle = "Fecha de Inicio"
        '
        'txtNumero
        '
        Me.txtNumero.EditValue = "0"
        Me.txtNumero.Location = New System.Drawing.Point(560, 51)
        Me.txtNumero.Name = "txtNumero"
        Me.txtNumero.Properties.AccessibleName = "Entero"
        Me.txtNumero.Properties.AdvancedModeOptions.Label = "Número:"
        Me.txtNumero.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumero.Properties.Appearance.Options.UseFont = True
        Me.txtNumero.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNumero.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtNumero.Properties.AutoHeight = False
        Me.txtNumero.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNumero.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtNumero.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtNumero.Properties.MaskSettings.Set("mask", "d")
        Me.txtNumero.Properties.NullText = "0"
        Me.txtNumero.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNumero.Properties.UseReadOnlyAppearance = False
        Me.txtNumero.Size = New System.Drawing.Size(60, 36)
        Me.txtNumero.TabIndex = 1814
        Me.txtNumero.Tag = ""
        Me.txtNumero.ToolTipTitle = "Número Documento"
        '
        'tnpAlquiler
        '
        Me.tnpAlquiler.AccessibleName = "COLORSKIN"
        Me.tnpAlquiler.Buttons.Add(Me.lblAlquiler)
        Me.tnpAlquiler.DefaultCategory.Name = "TileNavCategory1"
        Me.tnpAlquiler.DefaultCategory.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpAlquiler.Location = New System.Drawing.Point(362, 57)
        Me.tnpAlquiler.Name = "tnpAlquiler"
        Me.tnpAlquiler.Size = New System.Drawing.Size(71, 25)
        Me.tnpAlquiler.TabIndex = 1797
        Me.tnpAlquiler.Text = "1"
        '
        'lblAlquiler
        '
        Me.lblAlquiler.Appearance.BackColor = System.Drawing.Color.Gold
        Me.lblAlquiler.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlquiler.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblAlquiler.Appearance.Options.UseBackColor = True
        Me.lblAlquiler.Appearance.Options.UseFont = True
        Me.lblAlquiler.Appearance.Options.UseForeColor = True
        Me.lblAlquiler.AppearanceDisabled.BackColor = System.Drawing.Color.Red
        Me.lblAlquiler.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceDisabled.ForeColor = System.Drawing.Color.White
        Me.lblAlquiler.AppearanceDisabled.Options.UseBackColor = True
        Me.lblAlquiler.AppearanceDisabled.Options.UseFont = True
        Me.lblAlquiler.AppearanceDisabled.Options.UseForeColor = True
        Me.lblAlquiler.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceHovered.Options.UseFont = True
        Me.lblAlquiler.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblAlquiler.AppearanceSelected.Options.UseFont = True
        Me.lblAlquiler.Caption = "365 Días"
        Me.lblAlquiler.Name = "lblAlquiler"
        Me.lblAlquiler.Visible = False
        '
        'chkAsistenciaTecnica
        '
        Me.chkAsistenciaTecnica.Location = New System.Drawing.Point(814, 0)
        Me.chkAsistenciaTecnica.Name = "chkAsistenciaTecnica"
        Me.chkAsistenciaTecnica.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkAsistenciaTecnica.Properties.Appearance.Options.UseFont = True
        Me.chkAsistenciaTecnica.Properties.AutoHeight = False
        Me.chkAsistenciaTecnica.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkAsistenciaTecnica.Properties.Caption = "Asistencia Técnica"
        Me.chkAsistenciaTecnica.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkAsistenciaTecnica.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkAsistenciaTecnica.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkAsistenciaTecnica.Size = New System.Drawing.Size(135, 30)
        Me.chkAsistenciaTecnica.TabIndex = 1770
        Me.chkAsistenciaTecnica.Tag = ""
        Me.chkAsistenciaTecnica.ToolTipTitle = "Asistencia Técnica"
        '
        'deFRecogida
        '
        Me.deFRecogida.EditValue = ""
        Me.deFRecogida.EnterMoveNextControl = True
        Me.deFRecogida.Location = New System.Drawing.Point(85, 88)
        Me.deFRecogida.Name = "deFRecogida"
        Me.deFRecogida.Properties.AdvancedModeOptions.Label = "Entrega:"
        Me.deFRecogida.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.deFRecogida.Properties.Appearance.Options.UseFont = True
        Me.deFRecogida.Properties.AutoHeight = False
        Me.deFRecogida.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.deFRecogida.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFRecogida.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deFRecogida.Properties.DisplayFormat.FormatString = ""
        Me.deFRecogida.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.deFRecogida.Properties.EditFormat.FormatString = ""
        Me.deFRecogida.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.deFRecogida.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.deFRecogida.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deFRecogida.Properties.UseReadOnlyAppearance = False
        Me.deFRecogida.Size = New System.Drawing.Size(84, 36)
        Me.deFRecogida.TabIndex = 1740
        Me.deFRecogida.Tag = ""
        Me.deFRecogida.ToolTipTitle = "Fecha Recogida"
        '
        'picVerFirma
        '
        Me.picVerFirma.Cursor = System.Windows.Forms.Cursors.Default
        Me.picVerFirma.Location = New System.Drawing.Point(1588, 40)
        Me.picVerFirma.Name = "picVerFirma"
        Me.picVerFirma.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.picVerFirma.Properties.ShowCameraMenuItem = DevExpress.XtraEditors.Controls.CameraMenuItemVisibility.Auto
        Me.picVerFirma.Properties.ShowScrollBars = True
        Me.picVerFirma.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.picVerFirma.Size = New System.Drawing.Size(132, 79)
        Me.picVerFirma.TabIndex = 1828
        Me.picVerFirma.Tag = ""
        Me.picVerFirma.Visible = False
        '
        'dtFechaDesmontaje
        '
        Me.dtFechaDesmontaje.EditValue = ""
        Me.dtFechaDesmontaje.EnterMoveNextControl = True
        Me.dtFechaDesmontaje.Location = New System.Drawing.Point(255, 88)
        Me.dtFechaDesmontaje.Name = "dtFechaDesmontaje"
        Me.dtFechaDesmontaje.Properties.AdvancedModeOptions.Label = "Desmontaje:"
        Me.dtFechaDesmontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaDesmontaje.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDesmontaje.Properties.AutoHeight = False
        Me.dtFechaDesmontaje.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaDesmontaje.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDesmontaje.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDesmontaje.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDesmontaje.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDesmontaje.Properties.EditFormat.FormatString = ""
        Me.dtFechaDesmontaje.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDesmontaje.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDesmontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaDesmontaje.Properties.UseReadOnlyAppearance = False
        Me.dtFechaDesmontaje.Size = New System.Drawing.Size(101, 36)
        Me.dtFechaDesmontaje.TabIndex = 1396
        Me.dtFechaDesmontaje.Tag = ""
        Me.dtFechaDesmontaje.ToolTipTitle = "Fecha Desmontaje"
        '
        'txtAño
        '
        Me.txtAño.EditValue = "2024"
        Me.txtAño.EnterMoveNextControl = True
        Me.txtAño.Location = New System.Drawing.Point(520, 51)
        Me.txtAño.Name = "txtAño"
        Me.txtAño.Properties.AccessibleName = "Entero"
        Me.txtAño.Properties.AdvancedModeOptions.Label = "Año:"
        Me.txtAño.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAño.Properties.Appearance.Options.UseFont = True
        Me.txtAño.Properties.Appearance.Options.UseTextOptions = True
        Me.txtAño.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtAño.Properties.AutoHeight = False
        Me.txtAño.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtAño.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtAño.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txtAño.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull=False")
        Me.txtAño.Properties.MaskSettings.Set("mask", "d")
        Me.txtAño.Properties.NullText = "0"
        Me.txtAño.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtAño.Properties.UseReadOnlyAppearance = False
        Me.txtAño.Size = New System.Drawing.Size(39, 36)
        Me.txtAño.TabIndex = 1817
        Me.txtAño.Tag = ""
        Me.txtAño.ToolTipTitle = "Año del Documento"
        '
        'chkImpreso
        '
        Me.chkImpreso.Enabled = False
        Me.chkImpreso.Location = New System.Drawing.Point(814, 60)
        Me.chkImpreso.Name = "chkImpreso"
        Me.chkImpreso.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.chkImpreso.Properties.Appearance.Options.UseFont = True
        Me.chkImpreso.Properties.Appearance.Options.UseTextOptions = True
        Me.chkImpreso.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkImpreso.Properties.AutoHeight = False
        Me.chkImpreso.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.[Default]
        Me.chkImpreso.Properties.Caption = "Documento Impreso"
        Me.chkImpreso.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkImpreso.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkImpreso.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkImpreso.Properties.ReadOnly = True
        Me.chkImpreso.Size = New System.Drawing.Size(135, 30)
        Me.chkImpreso.TabIndex = 1139
        Me.chkImpreso.Tag = ""
        Me.chkImpreso.ToolTipTitle = "Documento Impreso"
        Me.chkImpreso.Visible = False
        '
        'slueSerie
        '
        Me.slueSerie.EditValue = ""
        Me.slueSerie.Location = New System.Drawing.Point(456, 51)
        Me.slueSerie.Name = "slueSerie"
        Me.slueSerie.Properties.AccessibleName = "TEXTO"
        Me.slueSerie.Properties.AdvancedModeOptions.Label = "Serie:"
        Me.slueSerie.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.slueSerie.Properties.Appearance.Options.UseFont = True
        Me.slueSerie.Properties.AutoHeight = False
        Me.slueSerie.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueSerie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueSerie.Properties.NullText = ""
        Me.slueSerie.Properties.PopupView = Me.slueViewSerie
        Me.slueSerie.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueSerie.Size = New System.Drawing.Size(63, 36)
        Me.slueSerie.TabIndex = 1820
        Me.slueSerie.Tag = ""
        Me.slueSerie.ToolTipTitle = "Serie del Documento"
        '
        'slueViewSerie
        '
        Me.slueViewSerie.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.slueViewSerie.Name = "slueViewSerie"
        Me.slueViewSerie.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewSerie.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewSerie.OptionsView.ShowGroupPanel = False
        '
        'memNotasInfo
        '
        Me.memNotasInfo.Location = New System.Drawing.Point(456, 88)
        Me.memNotasInfo.Name = "memNotasInfo"
        Me.memNotasInfo.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Properties.AdvancedModeOptions.Label = "Información:"
        Me.memNotasInfo.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.memNotasInfo.Properties.Appearance.Options.UseFont = True
        Me.memNotasInfo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memNotasInfo.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.memNotasInfo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.memNotasInfo.Size = New System.Drawing.Size(352, 73)
        Me.memNotasInfo.TabIndex = 1144
        Me.memNotasInfo.Tag = ""
        Me.memNotasInfo.ToolTipTitle = "Información"
        '
        'dtFechaDevol
        '
        Me.dtFechaDevol.EditValue = ""
        Me.dtFechaDevol.EnterMoveNextControl = True
        Me.dtFechaDevol.Location = New System.Drawing.Point(271, 51)
        Me.dtFechaDevol.Name = "dtFechaDevol"
        Me.dtFechaDevol.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFechaDevol.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaDevol.Properties.Appearance.Options.UseFont = True
        Me.dtFechaDevol.Properties.AutoHeight = False
        Me.dtFechaDevol.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaDevol.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaDevol.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaDevol.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaDevol.Properties.EditFormat.FormatString = ""
        Me.dtFechaDevol.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaDevol.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaDevol.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaDevol.Properties.UseReadOnlyAppearance = False
        Me.dtFechaDevol.Size = New System.Drawing.Size(85, 36)
        Me.dtFechaDevol.TabIndex = 1821
        Me.dtFechaDevol.Tag = ""
        Me.dtFechaDevol.ToolTipTitle = "Fecha Fin"
        '
        'dtFechaMontaje
        '
        Me.dtFechaMontaje.EditValue = ""
        Me.dtFechaMontaje.EnterMoveNextControl = True
        Me.dtFechaMontaje.Location = New System.Drawing.Point(170, 88)
        Me.dtFechaMontaje.Name = "dtFechaMontaje"
        Me.dtFechaMontaje.Properties.AdvancedModeOptions.Label = "Montaje:"
        Me.dtFechaMontaje.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.dtFechaMontaje.Properties.Appearance.Options.UseFont = True
        Me.dtFechaMontaje.Properties.AutoHeight = False
        Me.dtFechaMontaje.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaMontaje.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMontaje.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaMontaje.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaMontaje.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaMontaje.Properties.EditFormat.FormatString = ""
        Me.dtFechaMontaje.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaMontaje.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaMontaje.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
    End Sub
End Class
