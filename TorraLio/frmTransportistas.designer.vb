Partial Class frmTransportistas
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransportistas))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.tnpBotonera = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.aceBuscar = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbModoBarra = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbAdjuntos = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbConversa = New DevExpress.XtraBars.Navigation.NavButton()
        Me.nbIncidencias = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavPane2 = New DevExpress.XtraBars.Navigation.TileNavPane()
        Me.cmdRegAnterior = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton15 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.cmdRegSiguiente = New DevExpress.XtraBars.Navigation.NavButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TabMAIN = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabRentabilidad = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.CtlRentabilidad1 = New ctlRentabilidad()
        Me.TileNavCategory2 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlBusquedas1 = New ctlBusquedas()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBarraMto = New ctlBarraMtoGestion()
        Me.HtmlContentControl6 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.PanelReferencia = New DevExpress.XtraEditors.PanelControl()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.btnContactos = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.dtVacacionAl = New DevExpress.XtraEditors.DateEdit()
        Me.txtRefProve = New DevExpress.XtraEditors.TextEdit()
        Me.dtVacacionDel = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.txtInfoBanco = New DevExpress.XtraEditors.TextEdit()
        Me.txtContacto = New DevExpress.XtraEditors.TextEdit()
        Me.dtContratoAl = New DevExpress.XtraEditors.DateEdit()
        Me.slueIdBanco = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewIdBanco = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dtContratoDel = New DevExpress.XtraEditors.DateEdit()
        Me.txtCodigo = New DevExpress.XtraEditors.TextEdit()
        Me.memCondiciones = New DevExpress.XtraEditors.MemoEdit()
        Me.txtCif = New DevExpress.XtraEditors.TextEdit()
        Me.txtDomicilio = New DevExpress.XtraEditors.TextEdit()
        Me.txtCodPos = New DevExpress.XtraEditors.TextEdit()
        Me.txtPoblacion = New DevExpress.XtraEditors.TextEdit()
        Me.txtWeb = New DevExpress.XtraEditors.TextEdit()
        Me.txtProvincia = New DevExpress.XtraEditors.TextEdit()
        Me.txtPais = New DevExpress.XtraEditors.TextEdit()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.txtTel = New DevExpress.XtraEditors.TextEdit()
        Me.txtFax = New DevExpress.XtraEditors.TextEdit()
        Me.txtMovil = New DevExpress.XtraEditors.TextEdit()
        Me.dtFechaAlta = New DevExpress.XtraEditors.DateEdit()
        Me.txtCtaContable = New DevExpress.XtraEditors.TextEdit()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.nbInformes = New DevExpress.XtraBars.BarButtonItem()
        Me.PopupMenu1 = New DevExpress.XtraBars.PopupMenu(Me.components)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabMAIN.SuspendLayout()
        Me.TabRentabilidad.SuspendLayout()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage1.SuspendLayout()
        Me.NavigationPage2.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl6.SuspendLayout()
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelReferencia.SuspendLayout()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtVacacionAl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtVacacionAl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefProve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtVacacionDel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtVacacionDel.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtContratoAl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtContratoAl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtContratoDel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtContratoDel.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.memCondiciones.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWeb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCtaContable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.PanelControl5.Size = New System.Drawing.Size(1908, 50)
        Me.PanelControl5.TabIndex = 2589
        '
        'LabelControl54
        '
        Me.LabelControl54.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl54.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl54.LineVisible = True
        Me.LabelControl54.Location = New System.Drawing.Point(0, 44)
        Me.LabelControl54.Name = "LabelControl54"
        Me.LabelControl54.Size = New System.Drawing.Size(1908, 6)
        Me.LabelControl54.TabIndex = 2553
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
        Me.tnpBotonera.DefaultCategory.Name = "TileNavCategory1"
        CType(Me.tnpBotonera.DefaultCategory, DevExpress.XtraBars.Navigation.TileNavElement).Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.tnpBotonera.Location = New System.Drawing.Point(0, 9)
        Me.tnpBotonera.Name = "tnpBotonera"
        Me.tnpBotonera.Size = New System.Drawing.Size(1229, 32)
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
        Me.nbModoBarra.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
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
        Me.nbConversa.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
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
        'TileNavPane2
        '
        Me.TileNavPane2.AccessibleName = "TRANSPARENTE"
        Me.TileNavPane2.BackColor = System.Drawing.Color.Transparent
        Me.TileNavPane2.Buttons.Add(Me.cmdRegAnterior)
        Me.TileNavPane2.Buttons.Add(Me.NavButton15)
        Me.TileNavPane2.Buttons.Add(Me.cmdRegSiguiente)
        Me.TileNavPane2.DefaultCategory.Name = "TileNavCategory3"
        CType(Me.TileNavPane2.DefaultCategory, DevExpress.XtraBars.Navigation.TileNavElement).Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        Me.TileNavPane2.Location = New System.Drawing.Point(1235, 9)
        Me.TileNavPane2.Name = "TileNavPane2"
        Me.TileNavPane2.Size = New System.Drawing.Size(640, 32)
        Me.TileNavPane2.TabIndex = 1703
        Me.TileNavPane2.Text = "1"
        '
        'cmdRegAnterior
        '
        Me.cmdRegAnterior.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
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
        Me.NavButton15.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.NavButton15.Appearance.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NavButton15.Appearance.Options.UseFont = True
        Me.NavButton15.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceDisabled.Options.UseFont = True
        Me.NavButton15.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceHovered.Options.UseFont = True
        Me.NavButton15.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.NavButton15.AppearanceSelected.Options.UseFont = True
        Me.NavButton15.Caption = "TRANSPORTISTAS"
        Me.NavButton15.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.NavButton15.Name = "NavButton15"
        '
        'cmdRegSiguiente
        '
        Me.cmdRegSiguiente.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Left
        Me.cmdRegSiguiente.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.Appearance.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceDisabled.Font = New System.Drawing.Font("Segoe UI Semibold", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegSiguiente.AppearanceDisabled.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceHovered.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegSiguiente.AppearanceHovered.Options.UseFont = True
        Me.cmdRegSiguiente.AppearanceSelected.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmdRegSiguiente.AppearanceSelected.Options.UseFont = True
        Me.cmdRegSiguiente.Caption = Nothing
        Me.cmdRegSiguiente.ImageOptions.SvgImage = CType(resources.GetObject("cmdRegSiguiente.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdRegSiguiente.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdRegSiguiente.Name = "cmdRegSiguiente"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1630, 0)
        Me.LabelControl4.TabIndex = 1394
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl5.Location = New System.Drawing.Point(0, 850)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(1938, 20)
        Me.LabelControl5.TabIndex = 2558
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(15, 850)
        Me.LabelControl2.TabIndex = 2556
        '
        'TabMAIN
        '
        Me.TabMAIN.Controls.Add(Me.TabRentabilidad)
        Me.TabMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabMAIN.Location = New System.Drawing.Point(0, 218)
        Me.TabMAIN.Name = "TabMAIN"
        Me.TabMAIN.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabRentabilidad})
        Me.TabMAIN.RegularSize = New System.Drawing.Size(1908, 632)
        Me.TabMAIN.SelectedPage = Me.TabRentabilidad
        Me.TabMAIN.Size = New System.Drawing.Size(1908, 632)
        Me.TabMAIN.TabIndex = 2588
        Me.TabMAIN.Text = "TabPane2"
        '
        'TabRentabilidad
        '
        Me.TabRentabilidad.Caption = "Rentabilidad"
        Me.TabRentabilidad.Controls.Add(Me.CtlRentabilidad1)
        Me.TabRentabilidad.ImageOptions.SvgImage = CType(resources.GetObject("TabRentabilidad.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabRentabilidad.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabRentabilidad.Name = "TabRentabilidad"
        Me.TabRentabilidad.Size = New System.Drawing.Size(1908, 597)
        '
        'CtlRentabilidad1
        '
        Me.CtlRentabilidad1.AutoScroll = True
        Me.CtlRentabilidad1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRentabilidad1.Location = New System.Drawing.Point(0, 0)
        Me.CtlRentabilidad1.Name = "CtlRentabilidad1"
        Me.CtlRentabilidad1.Size = New System.Drawing.Size(1908, 597)
        Me.CtlRentabilidad1.TabIndex = 1388
        '
        'TileNavCategory2
        '
        Me.TileNavCategory2.Name = "TileNavCategory2"
        CType(Me.TileNavCategory2, DevExpress.XtraBars.Navigation.TileNavElement).Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl1.Location = New System.Drawing.Point(1923, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(15, 850)
        Me.LabelControl1.TabIndex = 2557
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Controls.Add(Me.CtlBusquedas1)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1908, 850)
        '
        'CtlBusquedas1
        '
        Me.CtlBusquedas1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBusquedas1.Location = New System.Drawing.Point(0, 0)
        Me.CtlBusquedas1.Name = "CtlBusquedas1"
        Me.CtlBusquedas1.Size = New System.Drawing.Size(1908, 850)
        Me.CtlBusquedas1.TabIndex = 0
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Controls.Add(Me.TabMAIN)
        Me.NavigationPage2.Controls.Add(Me.PanelControl6)
        Me.NavigationPage2.Controls.Add(Me.PanelControl5)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1908, 850)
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
        Me.PanelControl6.Size = New System.Drawing.Size(1908, 168)
        Me.PanelControl6.TabIndex = 2597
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
        Me.HtmlContentControl6.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & vbTab & "<input name=""" & _
            "PanelReferencia"" class=""posicionPanelcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & vbTab & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl6.Location = New System.Drawing.Point(135, 0)
        Me.HtmlContentControl6.Name = "HtmlContentControl6"
        Me.HtmlContentControl6.Size = New System.Drawing.Size(1756, 170)
        Me.HtmlContentControl6.TabIndex = 2585
        '
        'PanelReferencia
        '
        Me.PanelReferencia.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelReferencia.Controls.Add(Me.txtNombre)
        Me.PanelReferencia.Controls.Add(Me.btnContactos)
        Me.PanelReferencia.Controls.Add(Me.LabelControl32)
        Me.PanelReferencia.Controls.Add(Me.dtVacacionAl)
        Me.PanelReferencia.Controls.Add(Me.txtRefProve)
        Me.PanelReferencia.Controls.Add(Me.dtVacacionDel)
        Me.PanelReferencia.Controls.Add(Me.LabelControl26)
        Me.PanelReferencia.Controls.Add(Me.txtInfoBanco)
        Me.PanelReferencia.Controls.Add(Me.txtContacto)
        Me.PanelReferencia.Controls.Add(Me.dtContratoAl)
        Me.PanelReferencia.Controls.Add(Me.slueIdBanco)
        Me.PanelReferencia.Controls.Add(Me.dtContratoDel)
        Me.PanelReferencia.Controls.Add(Me.txtCodigo)
        Me.PanelReferencia.Controls.Add(Me.memCondiciones)
        Me.PanelReferencia.Controls.Add(Me.txtCif)
        Me.PanelReferencia.Controls.Add(Me.txtDomicilio)
        Me.PanelReferencia.Controls.Add(Me.txtCodPos)
        Me.PanelReferencia.Controls.Add(Me.txtPoblacion)
        Me.PanelReferencia.Controls.Add(Me.txtWeb)
        Me.PanelReferencia.Controls.Add(Me.txtProvincia)
        Me.PanelReferencia.Controls.Add(Me.txtPais)
        Me.PanelReferencia.Controls.Add(Me.txtEmail)
        Me.PanelReferencia.Controls.Add(Me.txtTel)
        Me.PanelReferencia.Controls.Add(Me.txtFax)
        Me.PanelReferencia.Controls.Add(Me.txtMovil)
        Me.PanelReferencia.Controls.Add(Me.dtFechaAlta)
        Me.PanelReferencia.Controls.Add(Me.txtCtaContable)
        Me.PanelReferencia.Location = New System.Drawing.Point(11, 11)
        Me.PanelReferencia.Name = "PanelReferencia"
        Me.PanelReferencia.Size = New System.Drawing.Size(1734, 147)
        Me.PanelReferencia.TabIndex = 2564
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.EnterMoveNextControl = True
        Me.txtNombre.Location = New System.Drawing.Point(58, 0)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "Nombre:"
        Me.txtNombre.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNombre.Properties.Appearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(308, 36)
        Me.txtNombre.TabIndex = 2523
        Me.txtNombre.Tag = "strNombre"
        Me.txtNombre.ToolTipTitle = "Cliente"
        '
        'btnContactos
        '
        Me.btnContactos.AccessibleDescription = "NOBLOQUEAR"
        Me.btnContactos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContactos.Appearance.Options.UseFont = True
        Me.btnContactos.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.btnContactos.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnContactos.ImageOptions.SvgImage = CType(resources.GetObject("btnContactos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnContactos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnContactos.Location = New System.Drawing.Point(535, 111)
        Me.btnContactos.Name = "btnContactos"
        Me.btnContactos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.btnContactos.Size = New System.Drawing.Size(83, 36)
        Me.btnContactos.TabIndex = 2588
        Me.btnContactos.Text = "Contactos"
        Me.btnContactos.Visible = False
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl32.LineLocation = DevExpress.XtraEditors.LineLocation.[Near]
        Me.LabelControl32.Location = New System.Drawing.Point(977, 62)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(84, 14)
        Me.LabelControl32.TabIndex = 1915
        Me.LabelControl32.Text = "Vacaciones"
        '
        'dtVacacionAl
        '
        Me.dtVacacionAl.EditValue = ""
        Me.dtVacacionAl.EnterMoveNextControl = True
        Me.dtVacacionAl.Location = New System.Drawing.Point(1060, 77)
        Me.dtVacacionAl.Name = "dtVacacionAl"
        Me.dtVacacionAl.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtVacacionAl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtVacacionAl.Properties.Appearance.Options.UseFont = True
        Me.dtVacacionAl.Properties.AutoHeight = False
        Me.dtVacacionAl.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtVacacionAl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtVacacionAl.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtVacacionAl.Properties.DisplayFormat.FormatString = ""
        Me.dtVacacionAl.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtVacacionAl.Properties.EditFormat.FormatString = ""
        Me.dtVacacionAl.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtVacacionAl.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtVacacionAl.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtVacacionAl.Size = New System.Drawing.Size(82, 36)
        Me.dtVacacionAl.TabIndex = 1917
        Me.dtVacacionAl.Tag = "fecVacacionAl"
        Me.dtVacacionAl.ToolTipTitle = "Fecha Final Vacaciones"
        '
        'txtRefProve
        '
        Me.txtRefProve.EditValue = ""
        Me.txtRefProve.EnterMoveNextControl = True
        Me.txtRefProve.Location = New System.Drawing.Point(705, 37)
        Me.txtRefProve.Name = "txtRefProve"
        Me.txtRefProve.Properties.AdvancedModeOptions.Label = "Código Proveedor:"
        Me.txtRefProve.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefProve.Properties.Appearance.Options.UseFont = True
        Me.txtRefProve.Properties.AutoHeight = False
        Me.txtRefProve.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtRefProve.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtRefProve.Size = New System.Drawing.Size(206, 36)
        Me.txtRefProve.TabIndex = 1918
        Me.txtRefProve.Tag = "numCdProve"
        Me.txtRefProve.ToolTipTitle = "Código de Proveedor"
        '
        'dtVacacionDel
        '
        Me.dtVacacionDel.EditValue = ""
        Me.dtVacacionDel.EnterMoveNextControl = True
        Me.dtVacacionDel.Location = New System.Drawing.Point(977, 77)
        Me.dtVacacionDel.Name = "dtVacacionDel"
        Me.dtVacacionDel.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtVacacionDel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtVacacionDel.Properties.Appearance.Options.UseFont = True
        Me.dtVacacionDel.Properties.AutoHeight = False
        Me.dtVacacionDel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtVacacionDel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtVacacionDel.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtVacacionDel.Properties.DisplayFormat.FormatString = ""
        Me.dtVacacionDel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtVacacionDel.Properties.EditFormat.FormatString = ""
        Me.dtVacacionDel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtVacacionDel.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtVacacionDel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtVacacionDel.Size = New System.Drawing.Size(82, 36)
        Me.dtVacacionDel.TabIndex = 1916
        Me.dtVacacionDel.Tag = "fecVacacionDel"
        Me.dtVacacionDel.ToolTipTitle = "Fecha de Inicio Vacaciones"
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl26.LineLocation = DevExpress.XtraEditors.LineLocation.[Near]
        Me.LabelControl26.Location = New System.Drawing.Point(977, 3)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(84, 14)
        Me.LabelControl26.TabIndex = 1912
        Me.LabelControl26.Text = "Contrato"
        '
        'txtInfoBanco
        '
        Me.txtInfoBanco.EditValue = ""
        Me.txtInfoBanco.Enabled = False
        Me.txtInfoBanco.EnterMoveNextControl = True
        Me.txtInfoBanco.Location = New System.Drawing.Point(367, 74)
        Me.txtInfoBanco.Name = "txtInfoBanco"
        Me.txtInfoBanco.Properties.AccessibleDescription = "BORRAR TEXTO"
        Me.txtInfoBanco.Properties.AccessibleName = ""
        Me.txtInfoBanco.Properties.AdvancedModeOptions.Label = "Banco del Comercial:"
        Me.txtInfoBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtInfoBanco.Properties.Appearance.Options.UseFont = True
        Me.txtInfoBanco.Properties.AutoHeight = False
        Me.txtInfoBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtInfoBanco.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtInfoBanco.Size = New System.Drawing.Size(308, 36)
        Me.txtInfoBanco.TabIndex = 2622
        Me.txtInfoBanco.Tag = ""
        '
        'txtContacto
        '
        Me.txtContacto.EditValue = ""
        Me.txtContacto.EnterMoveNextControl = True
        Me.txtContacto.Location = New System.Drawing.Point(367, 111)
        Me.txtContacto.Name = "txtContacto"
        Me.txtContacto.Properties.AdvancedModeOptions.Label = "Contacto Principal:"
        Me.txtContacto.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContacto.Properties.Appearance.Options.UseFont = True
        Me.txtContacto.Properties.AutoHeight = False
        Me.txtContacto.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtContacto.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtContacto.Size = New System.Drawing.Size(167, 36)
        Me.txtContacto.TabIndex = 2587
        Me.txtContacto.Tag = "strContacto"
        Me.txtContacto.ToolTipTitle = "Contacto Principal"
        '
        'dtContratoAl
        '
        Me.dtContratoAl.EditValue = ""
        Me.dtContratoAl.EnterMoveNextControl = True
        Me.dtContratoAl.Location = New System.Drawing.Point(1060, 23)
        Me.dtContratoAl.Name = "dtContratoAl"
        Me.dtContratoAl.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtContratoAl.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtContratoAl.Properties.Appearance.Options.UseFont = True
        Me.dtContratoAl.Properties.AutoHeight = False
        Me.dtContratoAl.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtContratoAl.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtContratoAl.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtContratoAl.Properties.DisplayFormat.FormatString = ""
        Me.dtContratoAl.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtContratoAl.Properties.EditFormat.FormatString = ""
        Me.dtContratoAl.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtContratoAl.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtContratoAl.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtContratoAl.Size = New System.Drawing.Size(82, 36)
        Me.dtContratoAl.TabIndex = 1911
        Me.dtContratoAl.Tag = "fecContratoAl"
        Me.dtContratoAl.ToolTipTitle = "Fecha Final del Contrato"
        '
        'slueIdBanco
        '
        Me.slueIdBanco.EditValue = ""
        Me.slueIdBanco.Location = New System.Drawing.Point(372, 74)
        Me.slueIdBanco.Name = "slueIdBanco"
        Me.slueIdBanco.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.slueIdBanco.Properties.Appearance.Options.UseFont = True
        Me.slueIdBanco.Properties.AutoHeight = False
        Me.slueIdBanco.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueIdBanco.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete, "", 20, True, True, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.slueIdBanco.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.slueIdBanco.Properties.NullText = ""
        Me.slueIdBanco.Properties.PopupView = Me.slueViewIdBanco
        Me.slueIdBanco.Size = New System.Drawing.Size(332, 36)
        Me.slueIdBanco.TabIndex = 2621
        Me.slueIdBanco.Tag = "numCdCtaBancaria"
        Me.slueIdBanco.ToolTipTitle = "Código Banco"
        '
        'slueViewIdBanco
        '
        Me.slueViewIdBanco.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.slueViewIdBanco.Name = "slueViewIdBanco"
        Me.slueViewIdBanco.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewIdBanco.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewIdBanco.OptionsView.ShowGroupPanel = False
        '
        'dtContratoDel
        '
        Me.dtContratoDel.EditValue = ""
        Me.dtContratoDel.EnterMoveNextControl = True
        Me.dtContratoDel.Location = New System.Drawing.Point(977, 23)
        Me.dtContratoDel.Name = "dtContratoDel"
        Me.dtContratoDel.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtContratoDel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtContratoDel.Properties.Appearance.Options.UseFont = True
        Me.dtContratoDel.Properties.AutoHeight = False
        Me.dtContratoDel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtContratoDel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtContratoDel.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtContratoDel.Properties.DisplayFormat.FormatString = ""
        Me.dtContratoDel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtContratoDel.Properties.EditFormat.FormatString = ""
        Me.dtContratoDel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtContratoDel.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtContratoDel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtContratoDel.Size = New System.Drawing.Size(82, 36)
        Me.dtContratoDel.TabIndex = 1910
        Me.dtContratoDel.Tag = "fecContratoDel"
        Me.dtContratoDel.ToolTipTitle = "Fecha de Inicio del Contrato"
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
        Me.txtCodigo.Size = New System.Drawing.Size(57, 36)
        Me.txtCodigo.TabIndex = 2549
        Me.txtCodigo.Tag = "numCdTransportista"
        Me.txtCodigo.ToolTipTitle = "Código"
        '
        'memCondiciones
        '
        Me.memCondiciones.Location = New System.Drawing.Point(1244, 0)
        Me.memCondiciones.Name = "memCondiciones"
        Me.memCondiciones.Properties.AdvancedModeOptions.Label = "Condiciones:"
        Me.memCondiciones.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.memCondiciones.Properties.Appearance.Options.UseFont = True
        Me.memCondiciones.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.memCondiciones.Size = New System.Drawing.Size(306, 147)
        Me.memCondiciones.TabIndex = 2551
        Me.memCondiciones.Tag = "strCondiciones"
        Me.memCondiciones.ToolTipTitle = "Observaciones"
        '
        'txtCif
        '
        Me.txtCif.EditValue = ""
        Me.txtCif.EnterMoveNextControl = True
        Me.txtCif.Location = New System.Drawing.Point(705, 74)
        Me.txtCif.Name = "txtCif"
        Me.txtCif.Properties.AdvancedModeOptions.Label = "C.I.F.:"
        Me.txtCif.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCif.Properties.Appearance.Options.UseFont = True
        Me.txtCif.Properties.AutoHeight = False
        Me.txtCif.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCif.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCif.Size = New System.Drawing.Size(206, 36)
        Me.txtCif.TabIndex = 2550
        Me.txtCif.Tag = "strNif"
        Me.txtCif.ToolTipTitle = "C.I.F."
        '
        'txtDomicilio
        '
        Me.txtDomicilio.EditValue = ""
        Me.txtDomicilio.EnterMoveNextControl = True
        Me.txtDomicilio.Location = New System.Drawing.Point(0, 37)
        Me.txtDomicilio.Name = "txtDomicilio"
        Me.txtDomicilio.Properties.AdvancedModeOptions.Label = "Domicilio:"
        Me.txtDomicilio.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDomicilio.Properties.Appearance.Options.UseFont = True
        Me.txtDomicilio.Properties.AutoHeight = False
        Me.txtDomicilio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDomicilio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDomicilio.Size = New System.Drawing.Size(366, 36)
        Me.txtDomicilio.TabIndex = 2525
        Me.txtDomicilio.Tag = "strDomici"
        Me.txtDomicilio.ToolTipTitle = "Domicilio"
        '
        'txtCodPos
        '
        Me.txtCodPos.EditValue = ""
        Me.txtCodPos.EnterMoveNextControl = True
        Me.txtCodPos.Location = New System.Drawing.Point(0, 74)
        Me.txtCodPos.Name = "txtCodPos"
        Me.txtCodPos.Properties.AdvancedModeOptions.Label = "Código Postal:"
        Me.txtCodPos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodPos.Properties.Appearance.Options.UseFont = True
        Me.txtCodPos.Properties.AutoHeight = False
        Me.txtCodPos.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCodPos.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtCodPos.Size = New System.Drawing.Size(94, 36)
        Me.txtCodPos.TabIndex = 2526
        Me.txtCodPos.Tag = "strCodPos"
        Me.txtCodPos.ToolTipTitle = "Código Postal"
        '
        'txtPoblacion
        '
        Me.txtPoblacion.EditValue = ""
        Me.txtPoblacion.EnterMoveNextControl = True
        Me.txtPoblacion.Location = New System.Drawing.Point(95, 74)
        Me.txtPoblacion.Name = "txtPoblacion"
        Me.txtPoblacion.Properties.AdvancedModeOptions.Label = "Población:"
        Me.txtPoblacion.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoblacion.Properties.Appearance.Options.UseFont = True
        Me.txtPoblacion.Properties.AutoHeight = False
        Me.txtPoblacion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPoblacion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPoblacion.Size = New System.Drawing.Size(271, 36)
        Me.txtPoblacion.TabIndex = 2527
        Me.txtPoblacion.Tag = "strPoblaci"
        Me.txtPoblacion.ToolTipTitle = "Población"
        '
        'txtWeb
        '
        Me.txtWeb.EditValue = ""
        Me.txtWeb.EnterMoveNextControl = True
        Me.txtWeb.Location = New System.Drawing.Point(705, 0)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Properties.AdvancedModeOptions.Label = "WEB:"
        Me.txtWeb.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWeb.Properties.Appearance.Options.UseFont = True
        Me.txtWeb.Properties.AutoHeight = False
        Me.txtWeb.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtWeb.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtWeb.Size = New System.Drawing.Size(206, 36)
        Me.txtWeb.TabIndex = 1908
        Me.txtWeb.Tag = "strWEB"
        Me.txtWeb.ToolTipTitle = "Página WEB"
        '
        'txtProvincia
        '
        Me.txtProvincia.EditValue = ""
        Me.txtProvincia.EnterMoveNextControl = True
        Me.txtProvincia.Location = New System.Drawing.Point(0, 111)
        Me.txtProvincia.Name = "txtProvincia"
        Me.txtProvincia.Properties.AdvancedModeOptions.Label = "Provincia:"
        Me.txtProvincia.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProvincia.Properties.Appearance.Options.UseFont = True
        Me.txtProvincia.Properties.AutoHeight = False
        Me.txtProvincia.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtProvincia.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtProvincia.Size = New System.Drawing.Size(272, 36)
        Me.txtProvincia.TabIndex = 2528
        Me.txtProvincia.Tag = "strProvinc"
        Me.txtProvincia.ToolTipTitle = "Provincia"
        '
        'txtPais
        '
        Me.txtPais.EditValue = ""
        Me.txtPais.EnterMoveNextControl = True
        Me.txtPais.Location = New System.Drawing.Point(273, 111)
        Me.txtPais.Name = "txtPais"
        Me.txtPais.Properties.AdvancedModeOptions.Label = "País:"
        Me.txtPais.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPais.Properties.Appearance.Options.UseFont = True
        Me.txtPais.Properties.AutoHeight = False
        Me.txtPais.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtPais.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtPais.Size = New System.Drawing.Size(93, 36)
        Me.txtPais.TabIndex = 2529
        Me.txtPais.Tag = "strPais"
        Me.txtPais.ToolTipTitle = "País"
        '
        'txtEmail
        '
        Me.txtEmail.EditValue = ""
        Me.txtEmail.EnterMoveNextControl = True
        Me.txtEmail.Location = New System.Drawing.Point(367, 0)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.AdvancedModeOptions.Label = "E-mail:"
        Me.txtEmail.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Properties.Appearance.Options.UseFont = True
        Me.txtEmail.Properties.AutoHeight = False
        Me.txtEmail.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtEmail.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtEmail.Size = New System.Drawing.Size(337, 36)
        Me.txtEmail.TabIndex = 2530
        Me.txtEmail.Tag = "strEmail"
        Me.txtEmail.ToolTipTitle = "E-mail"
        '
        'txtTel
        '
        Me.txtTel.EditValue = ""
        Me.txtTel.EnterMoveNextControl = True
        Me.txtTel.Location = New System.Drawing.Point(367, 37)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Properties.AdvancedModeOptions.Label = "Teléfono 1:"
        Me.txtTel.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Properties.Appearance.Options.UseFont = True
        Me.txtTel.Properties.AutoHeight = False
        Me.txtTel.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTel.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTel.Size = New System.Drawing.Size(112, 36)
        Me.txtTel.TabIndex = 2531
        Me.txtTel.Tag = "strTelefo"
        Me.txtTel.ToolTipTitle = "Teléfono"
        '
        'txtFax
        '
        Me.txtFax.EditValue = ""
        Me.txtFax.EnterMoveNextControl = True
        Me.txtFax.Location = New System.Drawing.Point(480, 37)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Properties.AdvancedModeOptions.Label = "Teléfono 2:"
        Me.txtFax.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Properties.Appearance.Options.UseFont = True
        Me.txtFax.Properties.AutoHeight = False
        Me.txtFax.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtFax.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtFax.Size = New System.Drawing.Size(112, 36)
        Me.txtFax.TabIndex = 2532
        Me.txtFax.Tag = "strFax"
        Me.txtFax.ToolTipTitle = "Fax"
        '
        'txtMovil
        '
        Me.txtMovil.EditValue = ""
        Me.txtMovil.EnterMoveNextControl = True
        Me.txtMovil.Location = New System.Drawing.Point(593, 37)
        Me.txtMovil.Name = "txtMovil"
        Me.txtMovil.Properties.AdvancedModeOptions.Label = "Teléfono 3:"
        Me.txtMovil.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMovil.Properties.Appearance.Options.UseFont = True
        Me.txtMovil.Properties.AutoHeight = False
        Me.txtMovil.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtMovil.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtMovil.Size = New System.Drawing.Size(111, 36)
        Me.txtMovil.TabIndex = 2533
        Me.txtMovil.Tag = "strMovil"
        Me.txtMovil.ToolTipTitle = "Móvil"
        '
        'dtFechaAlta
        '
        Me.dtFechaAlta.EditValue = ""
        Me.dtFechaAlta.Location = New System.Drawing.Point(622, 111)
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
        Me.dtFechaAlta.Size = New System.Drawing.Size(82, 36)
        Me.dtFechaAlta.TabIndex = 2524
        Me.dtFechaAlta.Tag = "fecFechaAlta"
        Me.dtFechaAlta.ToolTipTitle = "Fecha de Alta"
        '
        'txtCtaContable
        '
        Me.txtCtaContable.EditValue = ""
        Me.txtCtaContable.Enabled = False
        Me.txtCtaContable.EnterMoveNextControl = True
        Me.txtCtaContable.Location = New System.Drawing.Point(30, 20)
        Me.txtCtaContable.Name = "txtCtaContable"
        Me.txtCtaContable.Properties.AdvancedModeOptions.Label = "Cuenta Contable:"
        Me.txtCtaContable.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCtaContable.Properties.Appearance.Options.UseFont = True
        Me.txtCtaContable.Properties.AutoHeight = False
        Me.txtCtaContable.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtCtaContable.Properties.ReadOnly = True
        Me.txtCtaContable.Size = New System.Drawing.Size(112, 36)
        Me.txtCtaContable.TabIndex = 2594
        Me.txtCtaContable.Tag = "strCtaContable"
        Me.txtCtaContable.ToolTipTitle = "Cuenta Contable"
        Me.txtCtaContable.Visible = False
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage1)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage2)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(15, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage1
        Me.NavigationMAIN.Size = New System.Drawing.Size(1908, 850)
        Me.NavigationMAIN.TabIndex = 2555
        Me.NavigationMAIN.Text = "NavigationFrame1"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 50
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 100
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Manager = Me.BarManager1
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 870)
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.nbInformes})
        Me.BarManager1.MaxItemId = 33
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(1938, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 870)
        Me.barDockControlBottom.Manager = Me.BarManager1
        Me.barDockControlBottom.Size = New System.Drawing.Size(1938, 0)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1938, 0)
        Me.barDockControlRight.Manager = Me.BarManager1
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 870)
        '
        'nbInformes
        '
        Me.nbInformes.Caption = "Informes y Listados de Clientes"
        Me.nbInformes.Id = 29
        Me.nbInformes.ImageOptions.SvgImage = CType(resources.GetObject("nbInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbInformes.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbInformes.ItemAppearance.Normal.Options.UseFont = True
        Me.nbInformes.Name = "nbInformes"
        '
        'PopupMenu1
        '
        Me.PopupMenu1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.nbInformes)})
        Me.PopupMenu1.Manager = Me.BarManager1
        Me.PopupMenu1.Name = "PopupMenu1"
        '
        'frmTransportistas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1938, 870)
        Me.Controls.Add(Me.NavigationMAIN)
        Me.Controls.Add(Me.LabelControl2)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.BarDockControl1)
        Me.KeyPreview = True
        Me.Name = "frmTransportistas"
        Me.Text = "TRANSPORTISTAS"
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.tnpBotonera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TileNavPane2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabMAIN.ResumeLayout(False)
        Me.TabRentabilidad.ResumeLayout(False)
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage1.ResumeLayout(False)
        Me.NavigationPage2.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.HtmlContentControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl6.ResumeLayout(False)
        CType(Me.PanelReferencia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelReferencia.ResumeLayout(False)
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtVacacionAl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtVacacionAl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefProve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtVacacionDel.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtVacacionDel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInfoBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContacto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtContratoAl.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtContratoAl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueIdBanco.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewIdBanco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtContratoDel.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtContratoDel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodigo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.memCondiciones.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDomicilio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodPos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoblacion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWeb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProvincia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPais.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaAlta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCtaContable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PopupMenu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
