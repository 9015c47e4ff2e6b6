<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlCalenOperCRM
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCalenOperCRM))
        Dim TimeRuler3 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler4 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Dim TimeRuler5 As DevExpress.XtraScheduler.TimeRuler = New DevExpress.XtraScheduler.TimeRuler()
        Me.AccordionControl1 = New DevExpress.XtraBars.Navigation.AccordionControl()
        Me.aceContenedor = New DevExpress.XtraBars.Navigation.AccordionContentContainer()
        Me.cmdaño = New DevExpress.XtraEditors.SimpleButton()
        Me.DateNavigator1 = New DevExpress.XtraScheduler.DateNavigator()
        Me.cmdTiempo = New DevExpress.XtraEditors.SimpleButton()
        Me.lblVista = New DevExpress.XtraEditors.LabelControl()
        Me.cmdGant = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdUno = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSiete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd31 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAgenda = New DevExpress.XtraEditors.SimpleButton()
        Me.aceEtapa = New DevExpress.XtraBars.Navigation.AccordionControlElement()
        Me.SchedulerStorage1 = New DevExpress.XtraScheduler.SchedulerStorage(Me.components)
        Me.SchedulerControl1 = New DevExpress.XtraScheduler.SchedulerControl()
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AccordionControl1.SuspendLayout()
        Me.aceContenedor.SuspendLayout()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AccordionControl1
        '
        Me.AccordionControl1.Controls.Add(Me.aceContenedor)
        Me.AccordionControl1.Dock = System.Windows.Forms.DockStyle.Left
        Me.AccordionControl1.Elements.AddRange(New DevExpress.XtraBars.Navigation.AccordionControlElement() {Me.aceEtapa})
        Me.AccordionControl1.Location = New System.Drawing.Point(0, 0)
        Me.AccordionControl1.Name = "AccordionControl1"
        Me.AccordionControl1.OptionsMinimizing.NormalWidth = 252
        Me.AccordionControl1.ScrollBarMode = CType(0, DevExpress.XtraBars.Navigation.ScrollBarMode)
        Me.AccordionControl1.ShowGroupExpandButtons = False
        Me.AccordionControl1.ShowItemExpandButtons = False
        Me.AccordionControl1.Size = New System.Drawing.Size(252, 763)
        Me.AccordionControl1.TabIndex = 1759
        Me.AccordionControl1.ViewType = CType(1, DevExpress.XtraBars.Navigation.AccordionControlViewType)
        '
        'aceContenedor
        '
        Me.aceContenedor.Controls.Add(Me.cmdaño)
        Me.aceContenedor.Controls.Add(Me.DateNavigator1)
        Me.aceContenedor.Controls.Add(Me.cmdTiempo)
        Me.aceContenedor.Controls.Add(Me.lblVista)
        Me.aceContenedor.Controls.Add(Me.cmdGant)
        Me.aceContenedor.Controls.Add(Me.cmdUno)
        Me.aceContenedor.Controls.Add(Me.cmdSiete)
        Me.aceContenedor.Controls.Add(Me.cmd31)
        Me.aceContenedor.Controls.Add(Me.cmdAgenda)
        Me.aceContenedor.Name = "aceContenedor"
        Me.aceContenedor.Size = New System.Drawing.Size(226, 645)
        Me.aceContenedor.TabIndex = 9
        '
        'cmdaño
        '
        Me.cmdaño.ImageOptions.SvgImage = CType(resources.GetObject("cmdaño.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdaño.Location = New System.Drawing.Point(101, 325)
        Me.cmdaño.Name = "cmdaño"
        Me.cmdaño.Size = New System.Drawing.Size(38, 40)
        Me.cmdaño.TabIndex = 10
        Me.cmdaño.ToolTip = "Vista Anual"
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
        Me.DateNavigator1.Location = New System.Drawing.Point(0, 0)
        Me.DateNavigator1.Name = "DateNavigator1"
        Me.DateNavigator1.SchedulerControl = Me.SchedulerControl1
        Me.DateNavigator1.ShowWeekNumbers = False
        Me.DateNavigator1.Size = New System.Drawing.Size(226, 248)
        Me.DateNavigator1.TabIndex = 0
        '
        'cmdTiempo
        '
        Me.cmdTiempo.ImageOptions.Image = CType(resources.GetObject("cmdTiempo.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdTiempo.ImageOptions.SvgImage = CType(resources.GetObject("cmdTiempo.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdTiempo.Location = New System.Drawing.Point(57, 325)
        Me.cmdTiempo.Name = "cmdTiempo"
        Me.cmdTiempo.Size = New System.Drawing.Size(38, 40)
        Me.cmdTiempo.TabIndex = 8
        Me.cmdTiempo.ToolTip = "Vista Linea del Tiempo"
        '
        'lblVista
        '
        Me.lblVista.AutoSizeMode = CType(1, DevExpress.XtraEditors.LabelAutoSizeMode)
        Me.lblVista.Location = New System.Drawing.Point(-1, 254)
        Me.lblVista.Name = "lblVista"
        Me.lblVista.Size = New System.Drawing.Size(222, 21)
        Me.lblVista.TabIndex = 3
        Me.lblVista.Text = "   Vista Mensual"
        '
        'cmdGant
        '
        Me.cmdGant.ImageOptions.Image = CType(resources.GetObject("cmdGant.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdGant.ImageOptions.SvgImage = CType(resources.GetObject("cmdGant.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdGant.Location = New System.Drawing.Point(13, 325)
        Me.cmdGant.Name = "cmdGant"
        Me.cmdGant.Size = New System.Drawing.Size(38, 40)
        Me.cmdGant.TabIndex = 7
        Me.cmdGant.ToolTip = "Vista Gant"
        '
        'cmdUno
        '
        Me.cmdUno.ImageOptions.Image = CType(resources.GetObject("cmdUno.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdUno.ImageOptions.SvgImage = CType(resources.GetObject("cmdUno.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdUno.Location = New System.Drawing.Point(57, 279)
        Me.cmdUno.Name = "cmdUno"
        Me.cmdUno.Size = New System.Drawing.Size(38, 40)
        Me.cmdUno.TabIndex = 5
        Me.cmdUno.ToolTip = "Vista Diaria"
        '
        'cmdSiete
        '
        Me.cmdSiete.ImageOptions.Image = CType(resources.GetObject("cmdSiete.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdSiete.ImageOptions.SvgImage = CType(resources.GetObject("cmdSiete.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdSiete.Location = New System.Drawing.Point(101, 279)
        Me.cmdSiete.Name = "cmdSiete"
        Me.cmdSiete.Size = New System.Drawing.Size(38, 40)
        Me.cmdSiete.TabIndex = 4
        Me.cmdSiete.ToolTip = "Vista Semanal"
        '
        'cmd31
        '
        Me.cmd31.ImageOptions.Image = CType(resources.GetObject("cmd31.ImageOptions.Image"), System.Drawing.Image)
        Me.cmd31.ImageOptions.SvgImage = CType(resources.GetObject("cmd31.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmd31.Location = New System.Drawing.Point(145, 279)
        Me.cmd31.Name = "cmd31"
        Me.cmd31.Size = New System.Drawing.Size(38, 40)
        Me.cmd31.TabIndex = 3
        Me.cmd31.ToolTip = "Vista Mensual"
        '
        'cmdAgenda
        '
        Me.cmdAgenda.ImageOptions.Image = CType(resources.GetObject("cmdAgenda.ImageOptions.Image"), System.Drawing.Image)
        Me.cmdAgenda.ImageOptions.SvgImage = CType(resources.GetObject("cmdAgenda.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAgenda.Location = New System.Drawing.Point(13, 279)
        Me.cmdAgenda.Name = "cmdAgenda"
        Me.cmdAgenda.Size = New System.Drawing.Size(38, 40)
        Me.cmdAgenda.TabIndex = 6
        Me.cmdAgenda.ToolTip = "Vista Agenda"
        '
        'aceEtapa
        '
        Me.aceEtapa.ContentContainer = Me.aceContenedor
        Me.aceEtapa.Expanded = True
        Me.aceEtapa.Name = "aceEtapa"
        Me.aceEtapa.Style = CType(1, DevExpress.XtraBars.Navigation.ElementStyle)
        '
        'SchedulerStorage1
        '
        '
        'SchedulerControl1
        '
        Me.SchedulerControl1.ActiveViewType = DevExpress.XtraScheduler.SchedulerViewType.Month
        Me.SchedulerControl1.BackColor = System.Drawing.Color.White
        Me.SchedulerControl1.DataStorage = Me.SchedulerStorage1
        Me.SchedulerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SchedulerControl1.Location = New System.Drawing.Point(252, 0)
        Me.SchedulerControl1.Name = "SchedulerControl1"
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentCopy = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDelete = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDrag = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentDragBetweenResources = DevExpress.XtraScheduler.UsedAppointmentType.None
        Me.SchedulerControl1.Size = New System.Drawing.Size(1515, 763)
        Me.SchedulerControl1.Start = New Date(2018, 2, 26, 0, 0, 0, 0)
        Me.SchedulerControl1.TabIndex = 1760
        Me.SchedulerControl1.Text = "SchedulerControl1"
        Me.SchedulerControl1.Views.DayView.TimeRulers.Add(TimeRuler3)
        Me.SchedulerControl1.Views.FullWeekView.Enabled = True
        Me.SchedulerControl1.Views.FullWeekView.TimeRulers.Add(TimeRuler4)
        Me.SchedulerControl1.Views.WeekView.Enabled = False
        Me.SchedulerControl1.Views.WorkWeekView.TimeRulers.Add(TimeRuler5)
        Me.SchedulerControl1.Views.YearView.UseOptimizedScrolling = False
        '
        'ctlCalenOperCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.SchedulerControl1)
        Me.Controls.Add(Me.AccordionControl1)
        Me.Name = "ctlCalenOperCRM"
        Me.Size = New System.Drawing.Size(1767, 763)
        CType(Me.AccordionControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AccordionControl1.ResumeLayout(False)
        Me.aceContenedor.ResumeLayout(False)
        CType(Me.DateNavigator1.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerStorage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SchedulerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents AccordionControl1 As DevExpress.XtraBars.Navigation.AccordionControl
    Friend WithEvents aceContenedor As DevExpress.XtraBars.Navigation.AccordionContentContainer
    Friend WithEvents cmdaño As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateNavigator1 As DevExpress.XtraScheduler.DateNavigator
    Friend WithEvents cmdTiempo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblVista As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdGant As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdUno As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSiete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd31 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAgenda As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents aceEtapa As DevExpress.XtraBars.Navigation.AccordionControlElement
    Friend WithEvents SchedulerStorage1 As DevExpress.XtraScheduler.SchedulerStorage
    Public WithEvents SchedulerControl1 As DevExpress.XtraScheduler.SchedulerControl

End Class
