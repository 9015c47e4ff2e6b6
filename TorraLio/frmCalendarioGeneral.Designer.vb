<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCalendarioGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim TimeRuler1 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler2 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler3 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendarioGeneral))
        Dim TableColumnDefinition1 As DevExpress.XtraEditors.TableLayout.TableColumnDefinition = New DevExpress.XtraEditors.TableLayout.TableColumnDefinition()
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator()
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl()
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.cmdaño = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdTiempo = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdGant = New DevExpress.XtraEditors.SimpleButton()
        Me.lblVista = New DevExpress.XtraEditors.LabelControl()
        Me.cmdAgenda = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdUno = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSiete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd31 = New DevExpress.XtraEditors.SimpleButton()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceContenedor = New DevExpress.XtraBars.Navigation.AccordionContentContainer()
        Me.cmdInformes = New DevExpress.XtraEditors.SimpleButton()
        Me.chkCitas = New DevExpress.XtraEditors.CheckEdit()
        Me.scRejilla = New DevExpress.XtraEditors.SearchControl()
        Me.grdCitas = New DevExpress.XtraGrid.GridControl()
        Me.grdCitasTileView = New DevExpress.XtraGrid.Views.Tile.TileView()
        Me.colnumId = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colTitulo = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colstrDescripcion = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colsTipoCita = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnColor = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colnColorF = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.colfDia = New DevExpress.XtraGrid.Columns.TileViewColumn()
        Me.svgImageCollection = New DevExpress.Utils.SvgImageCollection(Me.components)
        Me.cmdActu = New DevExpress.XtraEditors.SimpleButton()
        Me.btnOperariosEventos = New DevExpress.XtraEditors.SimpleButton()
        Me.chkOperariosEventos = New DevExpress.XtraEditors.CheckEdit()
        Me.btnTransporte = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVtosPendientesPago = New DevExpress.XtraEditors.SimpleButton()
        Me.btnVtosPendientesCobro = New DevExpress.XtraEditors.SimpleButton()
        Me.chkVehiculos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkPagos = New DevExpress.XtraEditors.CheckEdit()
        Me.chkCobros = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdInicializar = New DevExpress.XtraEditors.SimpleButton()
        Me.aceEtapa = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.TabPane = New DevExpress.XtraBars.Navigation.TabPane()
        Me.TabCalendario = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        Me.TabRejilla = New DevExpress.XtraBars.Navigation.TabNavigationPage()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AccordionControl1.SuspendLayout()
        Me.aceContenedor.SuspendLayout()
        CType(Me.chkCitas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scRejilla.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCitas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCitasTileView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOperariosEventos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVehiculos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPagos.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCobros.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPane.SuspendLayout()
        Me.TabCalendario.SuspendLayout()
        Me.TabRejilla.SuspendLayout()
        Me.SuspendLayout()
        '
        'DateNavigator1
        '
        Me.DateNavigator1.CalendarAppearance.DayCellSpecial.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.DateNavigator1.CalendarAppearance.DayCellSpecial.Options.UseFont = True
        Me.DateNavigator1.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateNavigator1.CellPadding = New System.Windows.Forms.Padding(2)
        Me.DateNavigator1.Cursor = System.Windows.Forms.Cursors.Default
        Me.DateNavigator1.DateTime = New Date(2018, 2, 26, 0, 0, 0, 0)
        Me.DateNavigator1.EditValue = New Date(2018, 2, 26, 0, 0, 0, 0)
        Me.DateNavigator1.FirstDayOfWeek = System.DayOfWeek.Monday
        Me.DateNavigator1.Location = New System.Drawing.Point(0, 32)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.SchedulerControl = Me.SchedulerControl1
        Me.DateNavigator1.ShowWeekNumbers = False
        Me.DateNavigator1.Size = New System.Drawing.Size(226, 248)
        Me.DateNavigator1.TabIndex = 0
        '
        'SchedulerControl1
        '
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
        Me.SchedulerControl1.BackColor = System.Drawing.Color.White
        Me.SchedulerControl1.DataStorage = Me.SchedulerStorage1
        Me.SchedulerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchedulerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentCopy = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDelete = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDrag = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDragBetweenResources = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.Size = New System.Drawing.Size(1416, 832)
        Me.SchedulerControl1.Start = New Date(2018, 2, 26, 0, 0, 0, 0)
        Me.SchedulerControl1.TabIndex = 1753
        Me.SchedulerControl1.Text = "SchedulerControl1"
        Me.SchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler1)
        Me.SchedulerControl1.Views.FullWeekView.Enabled = True
        Me.SchedulerControl1.Views.FullWeekView.TimeRulers.Add(TimeRuler2)
        Me.SchedulerControl1.Views.WeekView.Enabled = False
        Me.SchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler3)
        Me.SchedulerControl1.Views.YearView.UseOptimizedScrolling = False
        '
        'cmdaño
        '
        Me.cmdaño.ImageOptions.SvgImage = CType(resources.GetObject("cmdaño.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdaño.Location = New System.Drawing.Point(101, 357)
        Me.cmdaño.Name = "cmdaño"
        Me.cmdaño.Size = New System.Drawing.Size(38, 40)
        Me.cmdaño.TabIndex = 10
        Me.cmdaño.ToolTip = "Vista Anual"
        '
        'cmdTiempo
        '
        Me.cmdTiempo.ImageOptions.Image = CType(resources.GetObject("cmdTiempo.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdTiempo.ImageOptions.SvgImage = CType(resources.GetObject("cmdTiempo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdTiempo.Location = New System.Drawing.Point(57, 357)
        Me.cmdTiempo.Name = "cmdTiempo"
        Me.cmdTiempo.Size = New System.Drawing.Size(38, 40)
        Me.cmdTiempo.TabIndex = 8
        Me.cmdTiempo.ToolTip = "Vista Linea del Tiempo"
        '
        'cmdGant
        '
        Me.cmdGant.ImageOptions.Image = CType(resources.GetObject("cmdGant.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdGant.ImageOptions.SvgImage = CType(resources.GetObject("cmdGant.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGant.Location = New System.Drawing.Point(13, 357)
        Me.cmdGant.Name = "cmdGant"
        Me.cmdGant.Size = New System.Drawing.Size(38, 40)
        Me.cmdGant.TabIndex = 7
        Me.cmdGant.ToolTip = "Vista Gant"
        '
        'lblVista
        '
        Me.lblVista.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblVista.Location = New System.Drawing.Point(-1, 286)
        Me.lblVista.Name = "lblVista"
        Me.lblVista.Size = New System.Drawing.Size(222, 21)
        Me.lblVista.TabIndex = 3
        Me.lblVista.Text = "   Vista Mensual"
        '
        'cmdAgenda
        '
        Me.cmdAgenda.ImageOptions.Image = CType(resources.GetObject("cmdAgenda.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdAgenda.ImageOptions.SvgImage = CType(resources.GetObject("cmdAgenda.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAgenda.Location = New System.Drawing.Point(13, 311)
        Me.cmdAgenda.Name = "cmdAgenda"
        Me.cmdAgenda.Size = New System.Drawing.Size(38, 40)
        Me.cmdAgenda.TabIndex = 6
        Me.cmdAgenda.ToolTip = "Vista Agenda"
        '
        'cmdUno
        '
        Me.cmdUno.ImageOptions.Image = CType(resources.GetObject("cmdUno.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdUno.ImageOptions.SvgImage = CType(resources.GetObject("cmdUno.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdUno.Location = New System.Drawing.Point(57, 311)
        Me.cmdUno.Name = "cmdUno"
        Me.cmdUno.Size = New System.Drawing.Size(38, 40)
        Me.cmdUno.TabIndex = 5
        Me.cmdUno.ToolTip = "Vista Diaria"
        '
        'cmdSiete
        '
        Me.cmdSiete.ImageOptions.Image = CType(resources.GetObject("cmdSiete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSiete.ImageOptions.SvgImage = CType(resources.GetObject("cmdSiete.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSiete.Location = New System.Drawing.Point(101, 311)
        Me.cmdSiete.Name = "cmdSiete"
        Me.cmdSiete.Size = New System.Drawing.Size(38, 40)
        Me.cmdSiete.TabIndex = 4
        Me.cmdSiete.ToolTip = "Vista Semanal"
        '
        'cmd31
        '
        Me.cmd31.ImageOptions.Image = CType(resources.GetObject("cmd31.ImageOptions.Image"), System.Drawing.Image)
        Me.cmd31.ImageOptions.SvgImage = CType(resources.GetObject("cmd31.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmd31.Location = New System.Drawing.Point(145, 311)
        Me.cmd31.Name = "cmd31"
        Me.cmd31.Size = New System.Drawing.Size(38, 40)
        Me.cmd31.TabIndex = 3
        Me.cmd31.ToolTip = "Vista Mensual"
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Controls.Add(Me.aceContenedor)
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceEtapa})
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 252
        Me.AccordionControl1.ScrollBarMode = DevExpress.XtraBars.Navigation.ScrollBarMode.Hidden
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(252, 873)
        Me.AccordionControl1.TabIndex = 1758
        Me.AccordionControl1.ViewType = DevExpress.XtraBars.Navigation.AccordionControlViewType.HamburgerMenu
        '
        'aceContenedor
        '
        Me.aceContenedor.Controls.Add(Me.cmdInicializar)
        Me.aceContenedor.Controls.Add(Me.cmdInformes)
        Me.aceContenedor.Controls.Add(Me.chkCitas)
        Me.aceContenedor.Controls.Add(Me.scRejilla)
        Me.aceContenedor.Controls.Add(Me.cmdActu)
        Me.aceContenedor.Controls.Add(Me.btnOperariosEventos)
        Me.aceContenedor.Controls.Add(Me.chkOperariosEventos)
        Me.aceContenedor.Controls.Add(Me.btnTransporte)
        Me.aceContenedor.Controls.Add(Me.btnVtosPendientesPago)
        Me.aceContenedor.Controls.Add(Me.btnVtosPendientesCobro)
        Me.aceContenedor.Controls.Add(Me.cmdaño)
        Me.aceContenedor.Controls.Add(Me.DateNavigator1)
        Me.aceContenedor.Controls.Add(Me.cmdTiempo)
        Me.aceContenedor.Controls.Add(Me.lblVista)
        Me.aceContenedor.Controls.Add(Me.cmdGant)
        Me.aceContenedor.Controls.Add(Me.cmdUno)
        Me.aceContenedor.Controls.Add(Me.cmdSiete)
        Me.aceContenedor.Controls.Add(Me.cmd31)
        Me.aceContenedor.Controls.Add(Me.cmdAgenda)
        Me.aceContenedor.Controls.Add(Me.chkVehiculos)
        Me.aceContenedor.Controls.Add(Me.chkPagos)
        Me.aceContenedor.Controls.Add(Me.chkCobros)
        Me.aceContenedor.Name = "aceContenedor"
        Me.aceContenedor.Size = New System.Drawing.Size(226, 763)
        Me.aceContenedor.TabIndex = 9
        '
        'cmdInformes
        '
        Me.cmdInformes.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInformes.Appearance.Options.UseFont = True
        Me.cmdInformes.Appearance.Options.UseTextOptions = True
        Me.cmdInformes.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdInformes.ImageOptions.SvgImage = CType(resources.GetObject("cmdInformes.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdInformes.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdInformes.Location = New System.Drawing.Point(13, 660)
        Me.cmdInformes.Name = "cmdInformes"
        Me.cmdInformes.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdInformes.Size = New System.Drawing.Size(82, 36)
        Me.cmdInformes.TabIndex = 1763
        Me.cmdInformes.Text = "Informes"
        '
        'chkCitas
        '
        Me.chkCitas.EnterMoveNextControl = True
        Me.chkCitas.Location = New System.Drawing.Point(42, 471)
        Me.chkCitas.Name = "chkCitas"
        Me.chkCitas.Properties.Appearance.BackColor = System.Drawing.Color.Gold
        Me.chkCitas.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCitas.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkCitas.Properties.Appearance.Options.UseBackColor = True
        Me.chkCitas.Properties.Appearance.Options.UseFont = True
        Me.chkCitas.Properties.Appearance.Options.UseForeColor = True
        Me.chkCitas.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCitas.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkCitas.Properties.AutoHeight = False
        Me.chkCitas.Properties.Caption = "CITAS"
        Me.chkCitas.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCitas.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCitas.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCitas.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCitas.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCitas.Size = New System.Drawing.Size(167, 23)
        Me.chkCitas.TabIndex = 1762
        Me.chkCitas.Tag = ""
        Me.chkCitas.ToolTipTitle = "Referencia Inactiva"
        Me.chkCitas.Visible = False
        '
        'scRejilla
        '
        Me.scRejilla.Client = Me.grdCitas
        Me.scRejilla.Location = New System.Drawing.Point(0, 3)
        Me.scRejilla.Name = "scRejilla"
        Me.scRejilla.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scRejilla.Properties.Appearance.Options.UseFont = True
        Me.scRejilla.Properties.AutoHeight = False
        Me.scRejilla.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton(), New DevExpress.XtraEditors.Repository.MRUButton()})
        Me.scRejilla.Properties.Client = Me.grdCitas
        Me.scRejilla.Properties.FindDelay = 100
        Me.scRejilla.Properties.NullValuePrompt = "Buscar..."
        Me.scRejilla.Properties.ShowMRUButton = True
        Me.scRejilla.Size = New System.Drawing.Size(226, 23)
        Me.scRejilla.TabIndex = 1760
        Me.scRejilla.Visible = False
        '
        'grdCitas
        '
        Me.grdCitas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdCitas.Location = New System.Drawing.Point(0, 0)
        Me.grdCitas.MainView = Me.grdCitasTileView
        Me.grdCitas.Name = "grdCitas"
        Me.grdCitas.Size = New System.Drawing.Size(1626, 838)
        Me.grdCitas.TabIndex = 3
        Me.grdCitas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdCitasTileView})
        '
        'grdCitasTileView
        '
        Me.grdCitasTileView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colnumId, Me.colTitulo, Me.colstrDescripcion, Me.colsTipoCita, Me.colnColor, Me.colnColorF, Me.colfDia})
        Me.grdCitasTileView.ColumnSet.GroupColumn = Me.colfDia
        Me.grdCitasTileView.GridControl = Me.grdCitas
        Me.grdCitasTileView.HtmlImages = Me.svgImageCollection
        Me.grdCitasTileView.Name = "grdCitasTileView"
        Me.grdCitasTileView.OptionsFind.FindDelay = 100
        Me.grdCitasTileView.OptionsHtmlTemplate.ItemAutoHeight = True
        Me.grdCitasTileView.OptionsTiles.HighlightFocusedTileStyle = DevExpress.XtraGrid.Views.Tile.HighlightFocusedTileStyle.Border
        Me.grdCitasTileView.OptionsTiles.IndentBetweenGroups = 11
        Me.grdCitasTileView.OptionsTiles.IndentBetweenItems = 0
        Me.grdCitasTileView.OptionsTiles.ItemPadding = New System.Windows.Forms.Padding(3)
        Me.grdCitasTileView.OptionsTiles.ItemSize = New System.Drawing.Size(365, 130)
        Me.grdCitasTileView.OptionsTiles.LayoutMode = DevExpress.XtraGrid.Views.Tile.TileViewLayoutMode.List
        Me.grdCitasTileView.OptionsTiles.Padding = New System.Windows.Forms.Padding(3)
        Me.grdCitasTileView.OptionsTiles.RowCount = 0
        Me.grdCitasTileView.OptionsTiles.VerticalContentAlignment = DevExpress.Utils.VertAlignment.Center
        Me.grdCitasTileView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colfDia, DevExpress.Data.ColumnSortOrder.Ascending)})
        TableColumnDefinition1.Length.Value = 322.0R
        Me.grdCitasTileView.TileColumns.Add(TableColumnDefinition1)
        Me.grdCitasTileView.TileHtmlTemplate.Styles = resources.GetString("grdCitasTileView.TileHtmlTemplate.Styles")
        Me.grdCitasTileView.TileHtmlTemplate.Tag = "Tile Template"
        Me.grdCitasTileView.TileHtmlTemplate.Template = resources.GetString("grdCitasTileView.TileHtmlTemplate.Template")
        '
        'colnumId
        '
        Me.colnumId.Caption = "ID"
        Me.colnumId.FieldName = "numId"
        Me.colnumId.Name = "colnumId"
        Me.colnumId.Visible = True
        Me.colnumId.VisibleIndex = 1
        '
        'colTitulo
        '
        Me.colTitulo.Caption = "Titulo"
        Me.colTitulo.FieldName = "strTitulo"
        Me.colTitulo.Name = "colTitulo"
        Me.colTitulo.Visible = True
        Me.colTitulo.VisibleIndex = 0
        '
        'colstrDescripcion
        '
        Me.colstrDescripcion.Caption = "Descripcion"
        Me.colstrDescripcion.FieldName = "strDescripcion"
        Me.colstrDescripcion.Name = "colstrDescripcion"
        Me.colstrDescripcion.Visible = True
        Me.colstrDescripcion.VisibleIndex = 2
        '
        'colsTipoCita
        '
        Me.colsTipoCita.Caption = "TipoCita"
        Me.colsTipoCita.FieldName = "sTipoCita"
        Me.colsTipoCita.Name = "colsTipoCita"
        Me.colsTipoCita.Visible = True
        Me.colsTipoCita.VisibleIndex = 3
        '
        'colnColor
        '
        Me.colnColor.Caption = "ColorFondo"
        Me.colnColor.FieldName = "nColor"
        Me.colnColor.Name = "colnColor"
        Me.colnColor.Visible = True
        Me.colnColor.VisibleIndex = 4
        '
        'colnColorF
        '
        Me.colnColorF.Caption = "ColorFuente"
        Me.colnColorF.FieldName = "nColorF"
        Me.colnColorF.Name = "colnColorF"
        Me.colnColorF.Visible = True
        Me.colnColorF.VisibleIndex = 5
        '
        'colfDia
        '
        Me.colfDia.Caption = "Día"
        Me.colfDia.FieldName = "fDia"
        Me.colfDia.Name = "colfDia"
        Me.colfDia.Visible = True
        Me.colfDia.VisibleIndex = 6
        '
        'svgImageCollection
        '
        Me.svgImageCollection.Add("blue", CType(resources.GetObject("svgImageCollection.blue"), DevExpress.Utils.Svg.SvgImage))
        '
        'cmdActu
        '
        Me.cmdActu.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActu.Appearance.Options.UseFont = True
        Me.cmdActu.Appearance.Options.UseTextOptions = True
        Me.cmdActu.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdActu.ImageOptions.SvgImage = CType(resources.GetObject("cmdActu.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdActu.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdActu.Location = New System.Drawing.Point(13, 713)
        Me.cmdActu.Name = "cmdActu"
        Me.cmdActu.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdActu.Size = New System.Drawing.Size(82, 36)
        Me.cmdActu.TabIndex = 1758
        Me.cmdActu.Text = "Actualizar"
        '
        'btnOperariosEventos
        '
        Me.btnOperariosEventos.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOperariosEventos.Appearance.Options.UseFont = True
        Me.btnOperariosEventos.ImageOptions.SvgImage = CType(resources.GetObject("btnOperariosEventos.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnOperariosEventos.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnOperariosEventos.Location = New System.Drawing.Point(13, 557)
        Me.btnOperariosEventos.Name = "btnOperariosEventos"
        Me.btnOperariosEventos.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnOperariosEventos.Size = New System.Drawing.Size(23, 23)
        Me.btnOperariosEventos.TabIndex = 1756
        Me.btnOperariosEventos.Visible = False
        '
        'chkOperariosEventos
        '
        Me.chkOperariosEventos.EnterMoveNextControl = True
        Me.chkOperariosEventos.Location = New System.Drawing.Point(42, 557)
        Me.chkOperariosEventos.Name = "chkOperariosEventos"
        Me.chkOperariosEventos.Properties.Appearance.BackColor = System.Drawing.Color.LightGreen
        Me.chkOperariosEventos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOperariosEventos.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkOperariosEventos.Properties.Appearance.Options.UseBackColor = True
        Me.chkOperariosEventos.Properties.Appearance.Options.UseFont = True
        Me.chkOperariosEventos.Properties.Appearance.Options.UseForeColor = True
        Me.chkOperariosEventos.Properties.Appearance.Options.UseTextOptions = True
        Me.chkOperariosEventos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkOperariosEventos.Properties.AutoHeight = False
        Me.chkOperariosEventos.Properties.Caption = "   OPERARIOS EVENTOS"
        Me.chkOperariosEventos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkOperariosEventos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkOperariosEventos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkOperariosEventos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkOperariosEventos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkOperariosEventos.Size = New System.Drawing.Size(167, 23)
        Me.chkOperariosEventos.TabIndex = 1757
        Me.chkOperariosEventos.Tag = ""
        Me.chkOperariosEventos.ToolTipTitle = "Referencia Inactiva"
        Me.chkOperariosEventos.Visible = False
        '
        'btnTransporte
        '
        Me.btnTransporte.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTransporte.Appearance.Options.UseFont = True
        Me.btnTransporte.ImageOptions.SvgImage = CType(resources.GetObject("btnTransporte.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnTransporte.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnTransporte.Location = New System.Drawing.Point(13, 586)
        Me.btnTransporte.Name = "btnTransporte"
        Me.btnTransporte.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnTransporte.Size = New System.Drawing.Size(23, 23)
        Me.btnTransporte.TabIndex = 1747
        '
        'btnVtosPendientesPago
        '
        Me.btnVtosPendientesPago.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVtosPendientesPago.Appearance.Options.UseFont = True
        Me.btnVtosPendientesPago.ImageOptions.SvgImage = CType(resources.GetObject("btnVtosPendientesPago.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnVtosPendientesPago.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnVtosPendientesPago.Location = New System.Drawing.Point(13, 528)
        Me.btnVtosPendientesPago.Name = "btnVtosPendientesPago"
        Me.btnVtosPendientesPago.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnVtosPendientesPago.Size = New System.Drawing.Size(23, 23)
        Me.btnVtosPendientesPago.TabIndex = 1746
        Me.btnVtosPendientesPago.Visible = False
        '
        'btnVtosPendientesCobro
        '
        Me.btnVtosPendientesCobro.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVtosPendientesCobro.Appearance.Options.UseFont = True
        Me.btnVtosPendientesCobro.ImageOptions.SvgImage = CType(resources.GetObject("btnVtosPendientesCobro.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.btnVtosPendientesCobro.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.btnVtosPendientesCobro.Location = New System.Drawing.Point(13, 500)
        Me.btnVtosPendientesCobro.Name = "btnVtosPendientesCobro"
        Me.btnVtosPendientesCobro.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.btnVtosPendientesCobro.Size = New System.Drawing.Size(23, 23)
        Me.btnVtosPendientesCobro.TabIndex = 1745
        Me.btnVtosPendientesCobro.Visible = False
        '
        'chkVehiculos
        '
        Me.chkVehiculos.EditValue = True
        Me.chkVehiculos.EnterMoveNextControl = True
        Me.chkVehiculos.Location = New System.Drawing.Point(42, 586)
        Me.chkVehiculos.Name = "chkVehiculos"
        Me.chkVehiculos.Properties.Appearance.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.chkVehiculos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVehiculos.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkVehiculos.Properties.Appearance.Options.UseBackColor = True
        Me.chkVehiculos.Properties.Appearance.Options.UseFont = True
        Me.chkVehiculos.Properties.Appearance.Options.UseForeColor = True
        Me.chkVehiculos.Properties.Appearance.Options.UseTextOptions = True
        Me.chkVehiculos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkVehiculos.Properties.AutoHeight = False
        Me.chkVehiculos.Properties.Caption = "   VEHICULOS"
        Me.chkVehiculos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkVehiculos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkVehiculos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkVehiculos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkVehiculos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkVehiculos.Size = New System.Drawing.Size(167, 23)
        Me.chkVehiculos.TabIndex = 1755
        Me.chkVehiculos.Tag = ""
        Me.chkVehiculos.ToolTipTitle = "Referencia Inactiva"
        '
        'chkPagos
        '
        Me.chkPagos.EnterMoveNextControl = True
        Me.chkPagos.Location = New System.Drawing.Point(42, 528)
        Me.chkPagos.Name = "chkPagos"
        Me.chkPagos.Properties.Appearance.BackColor = System.Drawing.Color.LightCyan
        Me.chkPagos.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPagos.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.chkPagos.Properties.Appearance.Options.UseBackColor = True
        Me.chkPagos.Properties.Appearance.Options.UseFont = True
        Me.chkPagos.Properties.Appearance.Options.UseForeColor = True
        Me.chkPagos.Properties.Appearance.Options.UseTextOptions = True
        Me.chkPagos.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkPagos.Properties.AutoHeight = False
        Me.chkPagos.Properties.Caption = "   PAGOS PENDIENTES"
        Me.chkPagos.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkPagos.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkPagos.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkPagos.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkPagos.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkPagos.Size = New System.Drawing.Size(167, 23)
        Me.chkPagos.TabIndex = 1754
        Me.chkPagos.Tag = ""
        Me.chkPagos.ToolTipTitle = "Referencia Inactiva"
        Me.chkPagos.Visible = False
        '
        'chkCobros
        '
        Me.chkCobros.EnterMoveNextControl = True
        Me.chkCobros.Location = New System.Drawing.Point(42, 500)
        Me.chkCobros.Name = "chkCobros"
        Me.chkCobros.Properties.Appearance.BackColor = System.Drawing.Color.Red
        Me.chkCobros.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCobros.Properties.Appearance.ForeColor = System.Drawing.Color.White
        Me.chkCobros.Properties.Appearance.Options.UseBackColor = True
        Me.chkCobros.Properties.Appearance.Options.UseFont = True
        Me.chkCobros.Properties.Appearance.Options.UseForeColor = True
        Me.chkCobros.Properties.Appearance.Options.UseTextOptions = True
        Me.chkCobros.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.chkCobros.Properties.AutoHeight = False
        Me.chkCobros.Properties.Caption = "   COBROS PENDIENTES"
        Me.chkCobros.Properties.CheckBoxOptions.Style = DevExpress.XtraEditors.Controls.CheckBoxStyle.SvgToggle1
        Me.chkCobros.Properties.CheckBoxOptions.SvgColorChecked = System.Drawing.Color.LimeGreen
        Me.chkCobros.Properties.CheckBoxOptions.SvgColorUnchecked = System.Drawing.Color.Gainsboro
        Me.chkCobros.Properties.CheckBoxOptions.SvgImageSize = New System.Drawing.Size(24, 24)
        Me.chkCobros.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkCobros.Size = New System.Drawing.Size(167, 23)
        Me.chkCobros.TabIndex = 1753
        Me.chkCobros.Tag = ""
        Me.chkCobros.ToolTipTitle = "Referencia Inactiva"
        Me.chkCobros.Visible = False
        '
        'cmdInicializar
        '
        Me.cmdInicializar.Appearance.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInicializar.Appearance.Options.UseFont = True
        Me.cmdInicializar.Appearance.Options.UseTextOptions = True
        Me.cmdInicializar.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdInicializar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdInicializar.ImageOptions.SvgImage = CType(resources.GetObject("cmdInicializar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdInicializar.ImageOptions.SvgImageSize = New System.Drawing.Size(32, 32)
        Me.cmdInicializar.Location = New System.Drawing.Point(0, 0)
        Me.cmdInicializar.Name = "cmdInicializar"
        Me.cmdInicializar.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[True]
        Me.cmdInicializar.Size = New System.Drawing.Size(226, 763)
        Me.cmdInicializar.TabIndex = 1761
        Me.cmdInicializar.Text = "Inicializar Calendario"
        Me.cmdInicializar.Visible = False
        '
        'aceEtapa
        '
        Me.aceEtapa.ContentContainer = Me.aceContenedor
        Me.aceEtapa.Expanded = True
        Me.aceEtapa.Name = "aceEtapa"
        Me.aceEtapa.Style = DevExpress.XtraBars.Navigation.ElementStyle.Item
        '
        'TabPane
        '
        Me.TabPane.Controls.Add(Me.TabCalendario)
        Me.TabPane.Controls.Add(Me.TabRejilla)
        Me.TabPane.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabPane.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPane.Location = New System.Drawing.Point(252, 0)
        Me.TabPane.Name = "TabPane"
        Me.TabPane.PageProperties.ShowMode = DevExpress.XtraBars.Navigation.ItemShowMode.ImageAndText
        Me.TabPane.Pages.AddRange(New DevExpress.XtraBars.Navigation.NavigationPageBase() {Me.TabCalendario, Me.TabRejilla})
        Me.TabPane.RegularSize = New System.Drawing.Size(1416, 873)
        Me.TabPane.SelectedPage = Me.TabCalendario
        Me.TabPane.Size = New System.Drawing.Size(1416, 873)
        Me.TabPane.TabIndex = 1760
        Me.TabPane.Text = "TabPane2"
        '
        'TabCalendario
        '
        Me.TabCalendario.Caption = "Calendario"
        Me.TabCalendario.Controls.Add(Me.SchedulerControl1)
        Me.TabCalendario.ImageOptions.SvgImage = CType(resources.GetObject("TabCalendario.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabCalendario.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabCalendario.Name = "TabCalendario"
        Me.TabCalendario.Size = New System.Drawing.Size(1416, 832)
        '
        'TabRejilla
        '
        Me.TabRejilla.Caption = "Rejilla"
        Me.TabRejilla.Controls.Add(Me.grdCitas)
        Me.TabRejilla.ImageOptions.SvgImage = CType(resources.GetObject("TabRejilla.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.TabRejilla.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.TabRejilla.Name = "TabRejilla"
        Me.TabRejilla.Size = New System.Drawing.Size(1626, 838)
        '
        'frmCalendarioGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1668, 873)
        Me.Controls.Add(Me.TabPane)
        Me.Controls.Add(Me.AccordionControl1)
        Me.Name = "frmCalendarioGeneral"
        Me.Text = "Calendario General"
        CType(Me.DateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AccordionControl1.ResumeLayout(False)
        Me.aceContenedor.ResumeLayout(False)
        CType(Me.chkCitas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scRejilla.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCitas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCitasTileView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.svgImageCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOperariosEventos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVehiculos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPagos.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCobros.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabPane, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPane.ResumeLayout(False)
        Me.TabCalendario.ResumeLayout(False)
        Me.TabRejilla.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Public WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Friend WithEvents cmdaño As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdTiempo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdGant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblVista As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdAgenda As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdUno As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSiete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd31 As DevExpress.XtraEditors.SimpleButton
    Public WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents aceContenedor As DevExpress.XtraBars.Navigation.AccordionContentContainer
    Friend WithEvents aceEtapa As DevExpress.XtraBars.Navigation.AccordionControlElement
    Private WithEvents grdCitas As DevExpress.XtraGrid.GridControl
    Private WithEvents grdCitasTileView As DevExpress.XtraGrid.Views.Tile.TileView
    Friend WithEvents colnumId As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colTitulo As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colstrDescripcion As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colsTipoCita As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnColor As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colnColorF As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents colfDia As DevExpress.XtraGrid.Columns.TileViewColumn
    Friend WithEvents TabPane As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabCalendario As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabRejilla As DevExpress.XtraBars.Navigation.TabNavigationPage
    Private WithEvents svgImageCollection As DevExpress.Utils.SvgImageCollection
    Friend WithEvents btnVtosPendientesCobro As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVtosPendientesPago As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnTransporte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkVehiculos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPagos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkCobros As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnOperariosEventos As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkOperariosEventos As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdActu As DevExpress.XtraEditors.SimpleButton
    Public WithEvents scRejilla As DevExpress.XtraEditors.SearchControl
    Friend WithEvents cmdInicializar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkCitas As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmdInformes As DevExpress.XtraEditors.SimpleButton
End Class
