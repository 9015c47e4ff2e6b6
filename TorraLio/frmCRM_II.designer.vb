Imports System.ComponentModel
Imports DevExpress.Utils.Menu

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCRM_II
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM_II))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions3 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject9 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject10 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject11 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject12 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions4 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject13 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject14 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject15 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject16 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions5 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject17 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject18 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject19 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject20 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem5 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim EditorButtonImageOptions6 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject21 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject22 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject23 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject24 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement2 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Dim TileItemElement3 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
        Me.grdGrupos = New DevExpress.XtraGrid.GridControl()
        Me.grdGruposView = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridView()
        Me.grdGruposBand = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.PanelControl9 = New DevExpress.XtraEditors.PanelControl()
        Me.cmdConversa = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdIncidencias = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEditarRejilla = New DevExpress.XtraEditors.SimpleButton()
        Me.chkVariosItems = New DevExpress.XtraEditors.CheckEdit()
        Me.scBuscar = New DevExpress.XtraEditors.SearchControl()
        Me.cmdAbrirEvento = New DevExpress.XtraEditors.SimpleButton()
        Me.nbTodos = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelControlBarra = New DevExpress.XtraEditors.PanelControl()
        Me.CtlBarraCrm1 = New ctlBarraCrm()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.NavButton3 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.NavButton2 = New DevExpress.XtraBars.Navigation.NavButton()
        Me.TileNavCategory4 = New DevExpress.XtraBars.Navigation.TileNavCategory()
        Me.TileNavItem1 = New DevExpress.XtraBars.Navigation.TileNavItem()
        Me.TileNavItem2 = New DevExpress.XtraBars.Navigation.TileNavItem()
        Me.TileNavItem3 = New DevExpress.XtraBars.Navigation.TileNavItem()
        Me.BehaviorManager1 = New DevExpress.Utils.Behaviors.BehaviorManager(Me.components)
        Me.openFileDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.CtlCheckList1 = New ctlCheckList()
        Me.cmdAvisos = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEventosSemana = New DevExpress.XtraEditors.SimpleButton()
        Me.NavigationMAIN = New DevExpress.XtraBars.Navigation.NavigationFrame()
        Me.NavigationPage1 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlUltimosEventos1 = New ctlUltimosEventos()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelBotones = New DevExpress.XtraEditors.PanelControl()
        Me.ProgressPanel1 = New DevExpress.XtraWaitForm.ProgressPanel()
        Me.HtmlContentControl1 = New DevExpress.XtraEditors.HtmlContentControl()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.bcArchivados = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me.NavigationPage2 = New DevExpress.XtraBars.Navigation.NavigationPage()
        Me.CtlSelectorEventos1 = New ctlSelectorEventos()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdMisEventos = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.grdGrupos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdGruposView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl9.SuspendLayout()
        CType(Me.chkVariosItems.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlBarra, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBarra.SuspendLayout()
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationMAIN.SuspendLayout()
        Me.NavigationPage1.SuspendLayout()
        CType(Me.PanelBotones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBotones.SuspendLayout()
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HtmlContentControl1.SuspendLayout()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.bcArchivados.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.NavigationPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdGrupos
        '
        Me.grdGrupos.AllowDrop = True
        Me.grdGrupos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdGrupos.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdGrupos.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdGrupos.EmbeddedNavigator.TextStringFormat = "Evento {0} de {1}"
        Me.grdGrupos.Location = New System.Drawing.Point(14, 197)
        Me.grdGrupos.MainView = Me.grdGruposView
        Me.grdGrupos.Name = "grdGrupos"
        Me.grdGrupos.Size = New System.Drawing.Size(1551, 469)
        Me.grdGrupos.TabIndex = 1332
        Me.grdGrupos.UseEmbeddedNavigator = True
        Me.grdGrupos.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdGruposView})
        '
        'grdGruposView
        '
        Me.grdGruposView.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.grdGruposBand})
        Me.grdGruposView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdGruposView.GridControl = Me.grdGrupos
        Me.grdGruposView.Name = "grdGruposView"
        Me.grdGruposView.OptionsBehavior.Editable = False
        Me.grdGruposView.OptionsEditForm.FormCaptionFormat = "BORRAR"
        Me.grdGruposView.OptionsFind.AllowFindInExpandedDetails = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdGruposView.OptionsView.ShowGroupPanel = False
        Me.grdGruposView.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[True]
        Me.grdGruposView.OptionsView.ShowViewCaption = True
        '
        'grdGruposBand
        '
        Me.grdGruposBand.Name = "grdGruposBand"
        Me.grdGruposBand.VisibleIndex = 0
        '
        'PanelControl9
        '
        Me.PanelControl9.AccessibleName = "COLORSKIN"
        Me.PanelControl9.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl9.Controls.Add(Me.cmdConversa)
        Me.PanelControl9.Controls.Add(Me.cmdIncidencias)
        Me.PanelControl9.Controls.Add(Me.cmdEditarRejilla)
        Me.PanelControl9.Controls.Add(Me.chkVariosItems)
        Me.PanelControl9.Controls.Add(Me.scBuscar)
        Me.PanelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl9.Location = New System.Drawing.Point(14, 173)
        Me.PanelControl9.Name = "PanelControl9"
        Me.PanelControl9.Size = New System.Drawing.Size(1765, 24)
        Me.PanelControl9.TabIndex = 2244
        '
        'cmdConversa
        '
        Me.cmdConversa.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConversa.Appearance.Options.UseFont = True
        Me.cmdConversa.Appearance.Options.UseTextOptions = True
        Me.cmdConversa.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdConversa.ImageOptions.SvgImage = CType(resources.GetObject("cmdConversa.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdConversa.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdConversa.Location = New System.Drawing.Point(583, 0)
        Me.cmdConversa.Name = "cmdConversa"
        Me.cmdConversa.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdConversa.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdConversa.Size = New System.Drawing.Size(23, 24)
        Me.cmdConversa.TabIndex = 2491
        Me.cmdConversa.ToolTip = "Conversaciones"
        '
        'cmdIncidencias
        '
        Me.cmdIncidencias.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIncidencias.Appearance.Options.UseFont = True
        Me.cmdIncidencias.Appearance.Options.UseTextOptions = True
        Me.cmdIncidencias.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdIncidencias.ImageOptions.SvgImage = CType(resources.GetObject("cmdIncidencias.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdIncidencias.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdIncidencias.Location = New System.Drawing.Point(554, 0)
        Me.cmdIncidencias.Name = "cmdIncidencias"
        Me.cmdIncidencias.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdIncidencias.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdIncidencias.Size = New System.Drawing.Size(23, 24)
        Me.cmdIncidencias.TabIndex = 2490
        Me.cmdIncidencias.ToolTip = "Cambios Realizados"
        '
        'cmdEditarRejilla
        '
        Me.cmdEditarRejilla.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdEditarRejilla.Appearance.Options.UseFont = True
        Me.cmdEditarRejilla.Appearance.Options.UseTextOptions = True
        Me.cmdEditarRejilla.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdEditarRejilla.ImageOptions.SvgImage = CType(resources.GetObject("cmdEditarRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEditarRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEditarRejilla.Location = New System.Drawing.Point(409, 0)
        Me.cmdEditarRejilla.Name = "cmdEditarRejilla"
        Me.cmdEditarRejilla.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdEditarRejilla.Size = New System.Drawing.Size(129, 24)
        Me.cmdEditarRejilla.TabIndex = 2478
        Me.cmdEditarRejilla.Text = "Editar Rejilla"
        '
        'chkVariosItems
        '
        Me.chkVariosItems.Location = New System.Drawing.Point(271, 0)
        Me.chkVariosItems.Name = "chkVariosItems"
        Me.chkVariosItems.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.chkVariosItems.Properties.Appearance.Options.UseFont = True
        Me.chkVariosItems.Properties.Appearance.Options.UseTextOptions = True
        Me.chkVariosItems.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkVariosItems.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.chkVariosItems.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.chkVariosItems.Properties.AutoHeight = False
        Me.chkVariosItems.Properties.Caption = "Multi-Items"
        Me.chkVariosItems.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVariosItems.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.chkVariosItems.Size = New System.Drawing.Size(94, 24)
        Me.chkVariosItems.TabIndex = 2474
        Me.chkVariosItems.Tag = ""
        '
        'scBuscar
        '
        Me.scBuscar.Client = Me.grdGrupos
        Me.scBuscar.Location = New System.Drawing.Point(0, 0)
        Me.scBuscar.Name = "scBuscar"
        Me.scBuscar.Properties.AutoHeight = False
        Me.scBuscar.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        EditorButtonImageOptions1.SvgImage = CType(resources.GetObject("EditorButtonImageOptions1.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions1.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem1.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem1.Text = "Activar Filtros"
        ToolTipItem1.Text = "Activa la Fila  de Filtrados en cada Columna"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        EditorButtonImageOptions2.ImageUri.Uri = "ExportToXLSX"
        EditorButtonImageOptions2.SvgImage = CType(resources.GetObject("EditorButtonImageOptions2.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions2.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem2.ImageOptions.ImageUri.Uri = "ExportToXLSX"
        ToolTipTitleItem2.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage1"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem2.Text = "Exportar a Excel"
        ToolTipItem2.Text = "Exporta la Rejilla a Excel"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        EditorButtonImageOptions3.ImageUri.Uri = "Save"
        EditorButtonImageOptions3.SvgImage = CType(resources.GetObject("EditorButtonImageOptions3.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions3.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem3.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage2"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem3.Text = "Guardar Rejilla"
        ToolTipItem3.Text = "Guarda la Configuración de la Rejilla"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        EditorButtonImageOptions4.SvgImage = CType(resources.GetObject("EditorButtonImageOptions4.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions4.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem4.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage3"), DevExpress.Utils.Svg.SvgImage)
        ToolTipTitleItem4.Text = "Reiniciar Rejilla" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        ToolTipItem4.Text = "Reinicia la Posición de las Columnas y el Ancho de las mismas a su Estado Origina" &
    "l"
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        EditorButtonImageOptions5.SvgImage = CType(resources.GetObject("EditorButtonImageOptions5.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions5.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem5.Text = "Agrupar Celdas"
        ToolTipItem5.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage4"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem5.Text = "Combina las Celdas de igual Valor"
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        EditorButtonImageOptions6.SvgImage = CType(resources.GetObject("EditorButtonImageOptions6.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        EditorButtonImageOptions6.SvgImageSize = New System.Drawing.Size(16, 16)
        ToolTipTitleItem6.Text = "Quitar Filtros"
        ToolTipItem6.ImageOptions.SvgImage = CType(resources.GetObject("resource.SvgImage5"), DevExpress.Utils.Svg.SvgImage)
        ToolTipItem6.Text = "Elimina Todos los Filtros de Todas las Columnas"
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.scBuscar.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {
            New DevExpress.XtraEditors.Repository.ClearButton(),
            New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, SuperToolTip1, DevExpress.Utils.ToolTipAnchor.Default),
            New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, SuperToolTip2, DevExpress.Utils.ToolTipAnchor.Default),
            New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions3, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject9, SerializableAppearanceObject10, SerializableAppearanceObject11, SerializableAppearanceObject12, "", Nothing, SuperToolTip3, DevExpress.Utils.ToolTipAnchor.Default),
            New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions4, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject13, SerializableAppearanceObject14, SerializableAppearanceObject15, SerializableAppearanceObject16, "", Nothing, SuperToolTip4, DevExpress.Utils.ToolTipAnchor.Default),
            New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, False, False, EditorButtonImageOptions5, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject17, SerializableAppearanceObject18, SerializableAppearanceObject19, SerializableAppearanceObject20, "", Nothing, SuperToolTip5, DevExpress.Utils.ToolTipAnchor.Default),
            New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, EditorButtonImageOptions6, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject21, SerializableAppearanceObject22, SerializableAppearanceObject23, SerializableAppearanceObject24, "", Nothing, SuperToolTip6, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.scBuscar.Properties.Client = Me.grdGrupos
        Me.scBuscar.Properties.FindDelay = 100
        Me.scBuscar.Properties.NullValuePrompt = "Buscar..."
        Me.scBuscar.Properties.ShowDefaultButtonsMode = DevExpress.XtraEditors.Repository.ShowDefaultButtonsMode.AppearancesFocused
        Me.scBuscar.Properties.ShowSearchButton = False
        Me.scBuscar.Size = New System.Drawing.Size(265, 24)
        Me.scBuscar.TabIndex = 2472
        '
        'cmdAbrirEvento
        '
        Me.cmdAbrirEvento.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAbrirEvento.Appearance.Options.UseFont = True
        Me.cmdAbrirEvento.Appearance.Options.UseTextOptions = True
        Me.cmdAbrirEvento.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdAbrirEvento.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdAbrirEvento.ImageOptions.SvgImage = CType(resources.GetObject("cmdAbrirEvento.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAbrirEvento.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAbrirEvento.Location = New System.Drawing.Point(0, 0)
        Me.cmdAbrirEvento.Name = "cmdAbrirEvento"
        Me.cmdAbrirEvento.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAbrirEvento.Size = New System.Drawing.Size(213, 40)
        Me.cmdAbrirEvento.TabIndex = 2473
        Me.cmdAbrirEvento.Text = "Abrir el Evento Nueva Ventana"
        '
        'nbTodos
        '
        Me.nbTodos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.nbTodos.Appearance.Options.UseFont = True
        Me.nbTodos.Appearance.Options.UseTextOptions = True
        Me.nbTodos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.nbTodos.Dock = System.Windows.Forms.DockStyle.Left
        Me.nbTodos.ImageOptions.SvgImage = CType(resources.GetObject("nbTodos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.nbTodos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.nbTodos.Location = New System.Drawing.Point(376, 0)
        Me.nbTodos.Name = "nbTodos"
        Me.nbTodos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.nbTodos.Size = New System.Drawing.Size(196, 40)
        Me.nbTodos.TabIndex = 1625
        Me.nbTodos.Text = "Mostrar Todos los Eventos"
        '
        'PanelControlBarra
        '
        Me.PanelControlBarra.AccessibleName = ""
        Me.PanelControlBarra.Controls.Add(Me.CtlBarraCrm1)
        Me.PanelControlBarra.Controls.Add(Me.LabelControl7)
        Me.PanelControlBarra.Controls.Add(Me.LabelControl8)
        Me.PanelControlBarra.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControlBarra.Location = New System.Drawing.Point(0, 8)
        Me.PanelControlBarra.Name = "PanelControlBarra"
        Me.PanelControlBarra.Size = New System.Drawing.Size(1793, 96)
        Me.PanelControlBarra.TabIndex = 1618
        '
        'CtlBarraCrm1
        '
        Me.CtlBarraCrm1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlBarraCrm1.Location = New System.Drawing.Point(13, 2)
        Me.CtlBarraCrm1.Name = "CtlBarraCrm1"
        Me.CtlBarraCrm1.Size = New System.Drawing.Size(1764, 92)
        Me.CtlBarraCrm1.TabIndex = 1750
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl7.Location = New System.Drawing.Point(1777, 2)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(14, 92)
        Me.LabelControl7.TabIndex = 2617
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl8.Location = New System.Drawing.Point(2, 2)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(11, 92)
        Me.LabelControl8.TabIndex = 2616
        '
        'NavButton3
        '
        Me.NavButton3.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton3.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.NavButton3.AppearanceDisabled.Options.UseBackColor = True
        Me.NavButton3.Caption = Nothing
        Me.NavButton3.Enabled = False
        Me.NavButton3.Name = "NavButton3"
        '
        'NavButton2
        '
        Me.NavButton2.Alignment = DevExpress.XtraBars.Navigation.NavButtonAlignment.Right
        Me.NavButton2.AppearanceDisabled.BackColor = System.Drawing.Color.White
        Me.NavButton2.AppearanceDisabled.Options.UseBackColor = True
        Me.NavButton2.Caption = Nothing
        Me.NavButton2.Enabled = False
        Me.NavButton2.Name = "NavButton2"
        Me.NavButton2.Padding = New System.Windows.Forms.Padding(400, -1, -1, -1)
        '
        'TileNavCategory4
        '
        Me.TileNavCategory4.Items.AddRange(New DevExpress.XtraBars.Navigation.TileNavItem() {Me.TileNavItem1, Me.TileNavItem2, Me.TileNavItem3})
        Me.TileNavCategory4.Name = "TileNavCategory4"
        Me.TileNavCategory4.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        '
        'TileNavItem1
        '
        Me.TileNavItem1.Caption = "Eliminar Etapa"
        Me.TileNavItem1.Name = "TileNavItem1"
        Me.TileNavItem1.Tile.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.TileNavItem1.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        TileItemElement1.ImageOptions.Image = CType(resources.GetObject("TileNavItem1.TileImageOptions.Image"), System.Drawing.Image)
        TileItemElement1.Text = "Eliminar Etapa"
        Me.TileNavItem1.Tile.Elements.Add(TileItemElement1)
        Me.TileNavItem1.Tile.Name = "TileBarItem1"
        '
        'TileNavItem2
        '
        Me.TileNavItem2.Caption = "Modificar Etapa"
        Me.TileNavItem2.Name = "TileNavItem2"
        Me.TileNavItem2.Tile.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.TileNavItem2.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        TileItemElement2.ImageOptions.Image = CType(resources.GetObject("TileNavItem2.TileImageOptions.Image"), System.Drawing.Image)
        TileItemElement2.Text = "Modificar Etapa"
        Me.TileNavItem2.Tile.Elements.Add(TileItemElement2)
        Me.TileNavItem2.Tile.Name = "TileBarItem1"
        '
        'TileNavItem3
        '
        Me.TileNavItem3.Caption = "Crear Etapa"
        Me.TileNavItem3.Name = "TileNavItem3"
        Me.TileNavItem3.Tile.AllowGlyphSkinning = DevExpress.Utils.DefaultBoolean.[True]
        Me.TileNavItem3.Tile.DropDownOptions.BeakColor = System.Drawing.Color.Empty
        TileItemElement3.ImageOptions.Image = CType(resources.GetObject("TileNavItem3.TileImageOptions.Image"), System.Drawing.Image)
        TileItemElement3.Text = "Crear Etapa"
        Me.TileNavItem3.Tile.Elements.Add(TileItemElement3)
        Me.TileNavItem3.Tile.Name = "TileBarItem2"
        '
        'CtlCheckList1
        '
        Me.CtlCheckList1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CtlCheckList1.Location = New System.Drawing.Point(0, 681)
        Me.CtlCheckList1.Name = "CtlCheckList1"
        Me.CtlCheckList1.Size = New System.Drawing.Size(1793, 73)
        Me.CtlCheckList1.TabIndex = 2497
        Me.CtlCheckList1.Visible = False
        '
        'cmdAvisos
        '
        Me.cmdAvisos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdAvisos.Appearance.Options.UseFont = True
        Me.cmdAvisos.Appearance.Options.UseTextOptions = True
        Me.cmdAvisos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdAvisos.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdAvisos.ImageOptions.SvgImage = CType(resources.GetObject("cmdAvisos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAvisos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAvisos.Location = New System.Drawing.Point(1419, 0)
        Me.cmdAvisos.Name = "cmdAvisos"
        Me.cmdAvisos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAvisos.Size = New System.Drawing.Size(198, 40)
        Me.cmdAvisos.TabIndex = 2475
        Me.cmdAvisos.Text = "Mostrar Eventos con Aviso"
        '
        'cmdEventosSemana
        '
        Me.cmdEventosSemana.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdEventosSemana.Appearance.Options.UseFont = True
        Me.cmdEventosSemana.Appearance.Options.UseTextOptions = True
        Me.cmdEventosSemana.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdEventosSemana.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdEventosSemana.ImageOptions.SvgImage = CType(resources.GetObject("cmdEventosSemana.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEventosSemana.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEventosSemana.Location = New System.Drawing.Point(213, 0)
        Me.cmdEventosSemana.Name = "cmdEventosSemana"
        Me.cmdEventosSemana.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdEventosSemana.Size = New System.Drawing.Size(163, 40)
        Me.cmdEventosSemana.TabIndex = 2474
        Me.cmdEventosSemana.Text = "Cronograma Semanal"
        '
        'NavigationMAIN
        '
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage1)
        Me.NavigationMAIN.Controls.Add(Me.NavigationPage2)
        Me.NavigationMAIN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationMAIN.Location = New System.Drawing.Point(0, 0)
        Me.NavigationMAIN.Name = "NavigationMAIN"
        Me.NavigationMAIN.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.NavigationPage1, Me.NavigationPage2})
        Me.NavigationMAIN.SelectedPage = Me.NavigationPage1
        Me.NavigationMAIN.Size = New System.Drawing.Size(1793, 754)
        Me.NavigationMAIN.TabIndex = 2617
        Me.NavigationMAIN.Text = "NavigationFrame1"
        Me.NavigationMAIN.TransitionAnimationProperties.FrameCount = 1
        Me.NavigationMAIN.TransitionAnimationProperties.FrameInterval = 1
        '
        'NavigationPage1
        '
        Me.NavigationPage1.Caption = "NavigationPage1"
        Me.NavigationPage1.Controls.Add(Me.grdGrupos)
        Me.NavigationPage1.Controls.Add(Me.CtlUltimosEventos1)
        Me.NavigationPage1.Controls.Add(Me.PanelControl9)
        Me.NavigationPage1.Controls.Add(Me.LabelControl3)
        Me.NavigationPage1.Controls.Add(Me.LabelControl1)
        Me.NavigationPage1.Controls.Add(Me.PanelBotones)
        Me.NavigationPage1.Controls.Add(Me.LabelControl2)
        Me.NavigationPage1.Controls.Add(Me.PanelControlBarra)
        Me.NavigationPage1.Controls.Add(Me.CtlCheckList1)
        Me.NavigationPage1.Controls.Add(Me.LabelControl9)
        Me.NavigationPage1.Name = "NavigationPage1"
        Me.NavigationPage1.Size = New System.Drawing.Size(1793, 754)
        '
        'CtlUltimosEventos1
        '
        Me.CtlUltimosEventos1.Dock = System.Windows.Forms.DockStyle.Right
        Me.CtlUltimosEventos1.Location = New System.Drawing.Point(1565, 197)
        Me.CtlUltimosEventos1.Name = "CtlUltimosEventos1"
        Me.CtlUltimosEventos1.Size = New System.Drawing.Size(214, 469)
        Me.CtlUltimosEventos1.TabIndex = 2620
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl3.Location = New System.Drawing.Point(1779, 173)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(14, 493)
        Me.LabelControl3.TabIndex = 2615
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl1.Location = New System.Drawing.Point(0, 173)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(14, 493)
        Me.LabelControl1.TabIndex = 2613
        '
        'PanelBotones
        '
        Me.PanelBotones.AccessibleName = ""
        Me.PanelBotones.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBotones.Controls.Add(Me.ProgressPanel1)
        Me.PanelBotones.Controls.Add(Me.HtmlContentControl1)
        Me.PanelBotones.Controls.Add(Me.LabelControl4)
        Me.PanelBotones.Controls.Add(Me.LabelControl5)
        Me.PanelBotones.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelBotones.Location = New System.Drawing.Point(0, 104)
        Me.PanelBotones.Name = "PanelBotones"
        Me.PanelBotones.Size = New System.Drawing.Size(1793, 69)
        Me.PanelBotones.TabIndex = 2618
        '
        'ProgressPanel1
        '
        Me.ProgressPanel1.AnimationElementCount = 7
        Me.ProgressPanel1.AnimationSpeed = 10.0!
        Me.ProgressPanel1.AnimationToTextDistance = 20
        Me.ProgressPanel1.Appearance.BackColor = System.Drawing.Color.Red
        Me.ProgressPanel1.Appearance.ForeColor = System.Drawing.Color.White
        Me.ProgressPanel1.Appearance.Options.UseBackColor = True
        Me.ProgressPanel1.Appearance.Options.UseForeColor = True
        Me.ProgressPanel1.BarAnimationElementLength = 60
        Me.ProgressPanel1.BarAnimationElementThickness = 0
        Me.ProgressPanel1.BarAnimationMotionType = DevExpress.Utils.Animation.MotionType.Forward
        Me.ProgressPanel1.Caption = ""
        Me.ProgressPanel1.Description = ""
        Me.ProgressPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressPanel1.FrameCount = 15000
        Me.ProgressPanel1.FrameInterval = 500
        Me.ProgressPanel1.LineAnimationElementHeight = 7
        Me.ProgressPanel1.Location = New System.Drawing.Point(8, 66)
        Me.ProgressPanel1.Name = "ProgressPanel1"
        Me.ProgressPanel1.RingAnimationDiameter = 5
        Me.ProgressPanel1.ShowCaption = False
        Me.ProgressPanel1.ShowDescription = False
        Me.ProgressPanel1.ShowToolTips = False
        Me.ProgressPanel1.Size = New System.Drawing.Size(1780, 3)
        Me.ProgressPanel1.TabIndex = 2622
        Me.ProgressPanel1.Visible = False
        Me.ProgressPanel1.WaitAnimationType = DevExpress.Utils.Animation.WaitingAnimatorType.Ring
        '
        'HtmlContentControl1
        '
        Me.HtmlContentControl1.Controls.Add(Me.Panel1)
        Me.HtmlContentControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.HtmlContentControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlContentControl1.HtmlTemplate.Styles = resources.GetString("HtmlContentControl1.HtmlTemplate.Styles")
        Me.HtmlContentControl1.HtmlTemplate.Template = "<div class=""container"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""card"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "<div class=""content"">" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        <input name=""Panel1"" class=""posicionPan" &
    "elcontrol""/> " & Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    Global.Microsoft.VisualBasic.ChrW(9) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(9) & "</div>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</div>"
        Me.HtmlContentControl1.Location = New System.Drawing.Point(8, 0)
        Me.HtmlContentControl1.Name = "HtmlContentControl1"
        Me.HtmlContentControl1.Size = New System.Drawing.Size(1780, 69)
        Me.HtmlContentControl1.TabIndex = 2617
        Me.HtmlContentControl1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.AccessibleName = "COLORSKIN"
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.cmdMisEventos)
        Me.Panel1.Controls.Add(Me.nbTodos)
        Me.Panel1.Controls.Add(Me.cmdEventosSemana)
        Me.Panel1.Controls.Add(Me.cmdAvisos)
        Me.Panel1.Controls.Add(Me.cmdAbrirEvento)
        Me.Panel1.Controls.Add(Me.bcArchivados)
        Me.Panel1.Location = New System.Drawing.Point(11, 11)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1758, 40)
        Me.Panel1.TabIndex = 2612
        '
        'bcArchivados
        '
        Me.bcArchivados.Dock = System.Windows.Forms.DockStyle.Right
        Me.bcArchivados.Location = New System.Drawing.Point(1617, 0)
        Me.bcArchivados.Name = "bcArchivados"
        Me.bcArchivados.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.bcArchivados.Properties.Appearance.Options.UseFont = True
        Me.bcArchivados.Properties.Appearance.Options.UseTextOptions = True
        Me.bcArchivados.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.bcArchivados.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.bcArchivados.Properties.AutoHeight = False
        Me.bcArchivados.Properties.AutoWidth = True
        Me.bcArchivados.Properties.Caption = "Eventos Archivados"
        Me.bcArchivados.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.bcArchivados.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.bcArchivados.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.bcArchivados.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.bcArchivados.Size = New System.Drawing.Size(141, 40)
        Me.bcArchivados.TabIndex = 2477
        Me.bcArchivados.Tag = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl4.Location = New System.Drawing.Point(1788, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(5, 69)
        Me.LabelControl4.TabIndex = 2618
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(8, 69)
        Me.LabelControl5.TabIndex = 2623
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LabelControl2.Location = New System.Drawing.Point(0, 666)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(1793, 15)
        Me.LabelControl2.TabIndex = 2614
        '
        'LabelControl9
        '
        Me.LabelControl9.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl9.Appearance.Options.UseBackColor = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl9.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(1793, 8)
        Me.LabelControl9.TabIndex = 2619
        '
        'NavigationPage2
        '
        Me.NavigationPage2.Caption = "NavigationPage2"
        Me.NavigationPage2.Controls.Add(Me.CtlSelectorEventos1)
        Me.NavigationPage2.Controls.Add(Me.LabelControl6)
        Me.NavigationPage2.Name = "NavigationPage2"
        Me.NavigationPage2.Size = New System.Drawing.Size(1793, 754)
        '
        'CtlSelectorEventos1
        '
        Me.CtlSelectorEventos1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSelectorEventos1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSelectorEventos1.Name = "CtlSelectorEventos1"
        Me.CtlSelectorEventos1.Size = New System.Drawing.Size(1778, 754)
        Me.CtlSelectorEventos1.TabIndex = 1716
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.White
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Right
        Me.LabelControl6.Location = New System.Drawing.Point(1778, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(15, 754)
        Me.LabelControl6.TabIndex = 2300
        '
        'cmdMisEventos
        '
        Me.cmdMisEventos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdMisEventos.Appearance.Options.UseFont = True
        Me.cmdMisEventos.Appearance.Options.UseTextOptions = True
        Me.cmdMisEventos.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdMisEventos.Dock = System.Windows.Forms.DockStyle.Left
        Me.cmdMisEventos.ImageOptions.SvgImage = CType(resources.GetObject("SimpleButton1.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdMisEventos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdMisEventos.Location = New System.Drawing.Point(572, 0)
        Me.cmdMisEventos.Name = "cmdMisEventos"
        Me.cmdMisEventos.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdMisEventos.Size = New System.Drawing.Size(108, 40)
        Me.cmdMisEventos.TabIndex = 2478
        Me.cmdMisEventos.Text = "Mis Eventos"
        '
        'frmCRM_II
        '
        Me.Appearance.BackColor = System.Drawing.SystemColors.Control
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1793, 754)
        Me.Controls.Add(Me.NavigationMAIN)
        Me.Name = "frmCRM_II"
        Me.Text = "SELECTOR DE EVENTOS"
        CType(Me.grdGrupos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdGruposView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl9.ResumeLayout(False)
        CType(Me.chkVariosItems.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scBuscar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlBarra, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBarra.ResumeLayout(False)
        CType(Me.BehaviorManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigationMAIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationMAIN.ResumeLayout(False)
        Me.NavigationPage1.ResumeLayout(False)
        CType(Me.PanelBotones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBotones.ResumeLayout(False)
        CType(Me.HtmlContentControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HtmlContentControl1.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.bcArchivados.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.NavigationPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TileItem1 As DevExpress.XtraEditors.TileItem
    Friend WithEvents grdGrupos As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdGruposView As DevExpress.XtraGrid.Views.BandedGrid.BandedGridView
    Friend WithEvents grdGruposBand As DevExpress.XtraGrid.Views.BandedGrid.GridBand
    Friend WithEvents TileNavCategory4 As DevExpress.XtraBars.Navigation.TileNavCategory
    Friend WithEvents TileNavItem1 As DevExpress.XtraBars.Navigation.TileNavItem
    Friend WithEvents TileNavItem2 As DevExpress.XtraBars.Navigation.TileNavItem
    Friend WithEvents TileNavItem3 As DevExpress.XtraBars.Navigation.TileNavItem
    Friend WithEvents PanelControlBarra As DevExpress.XtraEditors.PanelControl
    Friend WithEvents NavButton2 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents NavButton3 As DevExpress.XtraBars.Navigation.NavButton
    Friend WithEvents nbTodos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BehaviorManager1 As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents openFileDialog1 As FolderBrowserDialog
    Friend WithEvents CtlBarraCrm1 As ctlBarraCrm
    Friend WithEvents PanelControl9 As DevExpress.XtraEditors.PanelControl
    Public WithEvents scBuscar As DevExpress.XtraEditors.SearchControl
    Friend WithEvents cmdAbrirEvento As DevExpress.XtraEditors.SimpleButton
    Public WithEvents chkVariosItems As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CtlCheckList1 As ctlCheckList
    Friend WithEvents NavigationMAIN As DevExpress.XtraBars.Navigation.NavigationFrame
    Friend WithEvents NavigationPage1 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents NavigationPage2 As DevExpress.XtraBars.Navigation.NavigationPage
    Friend WithEvents CtlSelectorEventos1 As ctlSelectorEventos
    Friend WithEvents cmdEventosSemana As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAvisos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents HtmlContentControl1 As DevExpress.XtraEditors.HtmlContentControl
    Public WithEvents bcArchivados As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelBotones As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressPanel1 As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CtlUltimosEventos1 As ctlUltimosEventos
    Friend WithEvents cmdEditarRejilla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdIncidencias As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdConversa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdMisEventos As DevExpress.XtraEditors.SimpleButton
End Class
