<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppointmentGeneral
    Inherits DevExpress.XtraEditors.XtraForm

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppointmentGeneral))
        Me.cmdAceptar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDescripcion = New DevExpress.XtraEditors.MemoEdit()
        Me.dtFechaFin = New DevExpress.XtraEditors.DateEdit()
        Me.txtTitulo = New DevExpress.XtraEditors.TextEdit()
        Me.cmdEliminar = New DevExpress.XtraEditors.SimpleButton()
        Me.txtId = New DevExpress.XtraEditors.TextEdit()
        Me.deHoraFin = New DevExpress.XtraEditors.TimeEdit()
        Me.deHoraIni = New DevExpress.XtraEditors.TimeEdit()
        Me.chkTodoElDia = New DevExpress.XtraEditors.CheckEdit()
        Me.dtFecha = New DevExpress.XtraEditors.DateEdit()
        Me.slueAsistencias = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueAsistenciasView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.txtNombre = New DevExpress.XtraEditors.TextEdit()
        Me.slueOperarios = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.slueViewOperarios = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deHoraFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deHoraIni.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTodoElDia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAsistencias.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueAsistenciasView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdAceptar
        '
        Me.cmdAceptar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cmdAceptar.Appearance.Options.UseFont = True
        Me.cmdAceptar.ImageOptions.SvgImage = CType(resources.GetObject("cmdAceptar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdAceptar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdAceptar.Location = New System.Drawing.Point(373, 374)
        Me.cmdAceptar.Name = "cmdAceptar"
        Me.cmdAceptar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdAceptar.Size = New System.Drawing.Size(88, 37)
        Me.cmdAceptar.TabIndex = 1777
        Me.cmdAceptar.Text = "Guardar"
        '
        'txtDescripcion
        '
        Me.txtDescripcion.EditValue = ""
        Me.txtDescripcion.Location = New System.Drawing.Point(38, 157)
        Me.txtDescripcion.Name = "txtDescripcion"
        Me.txtDescripcion.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Properties.AdvancedModeOptions.Label = "DESCRIPCIÓN:"
        Me.txtDescripcion.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtDescripcion.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtDescripcion.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtDescripcion.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtDescripcion.Size = New System.Drawing.Size(464, 175)
        Me.txtDescripcion.TabIndex = 1772
        Me.txtDescripcion.Tag = "memNotas"
        Me.txtDescripcion.ToolTipTitle = "Notas del Documento"
        '
        'dtFechaFin
        '
        Me.dtFechaFin.EditValue = ""
        Me.dtFechaFin.EnterMoveNextControl = True
        Me.dtFechaFin.Location = New System.Drawing.Point(126, 22)
        Me.dtFechaFin.Name = "dtFechaFin"
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.AdvancedModeOptions.Label = "A Fecha:"
        Me.dtFechaFin.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dtFechaFin.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dtFechaFin.Properties.AutoHeight = False
        Me.dtFechaFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFechaFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFechaFin.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFechaFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFechaFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFechaFin.Properties.EditFormat.FormatString = ""
        Me.dtFechaFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFechaFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFechaFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFechaFin.Properties.UseReadOnlyAppearance = False
        Me.dtFechaFin.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFechaFin.Size = New System.Drawing.Size(82, 39)
        Me.dtFechaFin.TabIndex = 1770
        Me.dtFechaFin.Tag = ""
        '
        'txtTitulo
        '
        Me.txtTitulo.EditValue = ""
        Me.txtTitulo.Location = New System.Drawing.Point(38, 112)
        Me.txtTitulo.Name = "txtTitulo"
        Me.txtTitulo.Properties.AdvancedModeOptions.Label = "TITULO:"
        Me.txtTitulo.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtTitulo.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtTitulo.Properties.AutoHeight = False
        Me.txtTitulo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtTitulo.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtTitulo.Size = New System.Drawing.Size(360, 39)
        Me.txtTitulo.TabIndex = 1771
        '
        'cmdEliminar
        '
        Me.cmdEliminar.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold)
        Me.cmdEliminar.Appearance.Options.UseFont = True
        Me.cmdEliminar.ImageOptions.SvgImage = CType(resources.GetObject("cmdEliminar.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdEliminar.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdEliminar.Location = New System.Drawing.Point(255, 374)
        Me.cmdEliminar.Name = "cmdEliminar"
        Me.cmdEliminar.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdEliminar.Size = New System.Drawing.Size(88, 37)
        Me.cmdEliminar.TabIndex = 1781
        Me.cmdEliminar.Text = "Eliminar"
        '
        'txtId
        '
        Me.txtId.EditValue = ""
        Me.txtId.EnterMoveNextControl = True
        Me.txtId.Location = New System.Drawing.Point(601, 248)
        Me.txtId.Name = "txtId"
        Me.txtId.Properties.AccessibleName = "Entero"
        Me.txtId.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtId.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtId.Properties.AdvancedModeOptions.Label = "ID:"
        Me.txtId.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtId.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtId.Properties.AutoHeight = False
        Me.txtId.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtId.Size = New System.Drawing.Size(137, 39)
        Me.txtId.TabIndex = 1779
        '
        'deHoraFin
        '
        Me.deHoraFin.AllowDrop = True
        Me.deHoraFin.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.deHoraFin.Location = New System.Drawing.Point(313, 27)
        Me.deHoraFin.Name = "deHoraFin"
        Me.deHoraFin.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraFin.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraFin.Properties.AdvancedModeOptions.Label = "Hora Fin:"
        Me.deHoraFin.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.deHoraFin.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.deHoraFin.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deHoraFin.Properties.Appearance.Options.UseFont = True
        Me.deHoraFin.Properties.AutoHeight = False
        Me.deHoraFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.deHoraFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deHoraFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deHoraFin.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.deHoraFin.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.deHoraFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraFin.Size = New System.Drawing.Size(85, 34)
        Me.deHoraFin.TabIndex = 1783
        Me.deHoraFin.Visible = False
        '
        'deHoraIni
        '
        Me.deHoraIni.EditValue = New Date(2016, 4, 26, 0, 0, 0, 0)
        Me.deHoraIni.Location = New System.Drawing.Point(222, 27)
        Me.deHoraIni.Name = "deHoraIni"
        Me.deHoraIni.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraIni.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraIni.Properties.AdvancedModeOptions.Label = "Hora Inicio:"
        Me.deHoraIni.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold)
        Me.deHoraIni.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.deHoraIni.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deHoraIni.Properties.Appearance.Options.UseFont = True
        Me.deHoraIni.Properties.AutoHeight = False
        Me.deHoraIni.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.deHoraIni.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deHoraIni.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.deHoraIni.Properties.MaskSettings.Set("mask", "HH:mm")
        Me.deHoraIni.Properties.TimeEditStyle = DevExpress.XtraEditors.Repository.TimeEditStyle.TouchUI
        Me.deHoraIni.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deHoraIni.Size = New System.Drawing.Size(85, 34)
        Me.deHoraIni.TabIndex = 1782
        Me.deHoraIni.Visible = False
        '
        'chkTodoElDia
        '
        Me.chkTodoElDia.EditValue = True
        Me.chkTodoElDia.EnterMoveNextControl = True
        Me.chkTodoElDia.Location = New System.Drawing.Point(404, 41)
        Me.chkTodoElDia.Name = "chkTodoElDia"
        Me.chkTodoElDia.Properties.Appearance.Options.UseFont = True
        Me.chkTodoElDia.Properties.Caption = "Todo el Día"
        Me.chkTodoElDia.Size = New System.Drawing.Size(98, 22)
        Me.chkTodoElDia.TabIndex = 1784
        Me.chkTodoElDia.Tag = ""
        '
        'dtFecha
        '
        Me.dtFecha.EditValue = ""
        Me.dtFecha.EnterMoveNextControl = True
        Me.dtFecha.Location = New System.Drawing.Point(38, 22)
        Me.dtFecha.Name = "dtFecha"
        Me.dtFecha.Properties.AdvancedModeOptions.AllowCaretAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.AllowSelectionAnimation = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.AdvancedModeOptions.Label = "De Fecha:"
        Me.dtFecha.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.dtFecha.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.dtFecha.Properties.AutoHeight = False
        Me.dtFecha.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFecha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFecha.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Fluent
        Me.dtFecha.Properties.DisplayFormat.FormatString = ""
        Me.dtFecha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFecha.Properties.EditFormat.FormatString = ""
        Me.dtFecha.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFecha.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFecha.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFecha.Properties.UseReadOnlyAppearance = False
        Me.dtFecha.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.dtFecha.Size = New System.Drawing.Size(82, 39)
        Me.dtFecha.TabIndex = 1785
        Me.dtFecha.Tag = ""
        '
        'slueAsistencias
        '
        Me.slueAsistencias.EditValue = " "
        Me.slueAsistencias.Location = New System.Drawing.Point(404, 112)
        Me.slueAsistencias.Name = "slueAsistencias"
        Me.slueAsistencias.Properties.AdvancedModeOptions.Label = "CONCEPTO:"
        Me.slueAsistencias.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.slueAsistencias.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueAsistencias.Properties.AutoHeight = False
        Me.slueAsistencias.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueAsistencias.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueAsistencias.Properties.NullText = ""
        Me.slueAsistencias.Properties.PopupView = Me.slueAsistenciasView
        Me.slueAsistencias.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueAsistencias.Size = New System.Drawing.Size(98, 39)
        Me.slueAsistencias.TabIndex = 1786
        Me.slueAsistencias.Visible = False
        '
        'slueAsistenciasView
        '
        Me.slueAsistenciasView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueAsistenciasView.Name = "slueAsistenciasView"
        Me.slueAsistenciasView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueAsistenciasView.OptionsView.ShowGroupPanel = False
        '
        'txtNombre
        '
        Me.txtNombre.EditValue = ""
        Me.txtNombre.Location = New System.Drawing.Point(38, 67)
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Properties.AdvancedModeOptions.Label = "OPERARIO:"
        Me.txtNombre.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtNombre.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.txtNombre.Properties.AutoHeight = False
        Me.txtNombre.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.txtNombre.Properties.ReadOnly = True
        Me.txtNombre.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.txtNombre.Size = New System.Drawing.Size(423, 39)
        Me.txtNombre.TabIndex = 1787
        Me.txtNombre.Visible = False
        '
        'slueOperarios
        '
        Me.slueOperarios.EditValue = ""
        Me.slueOperarios.EnterMoveNextControl = True
        Me.slueOperarios.Location = New System.Drawing.Point(38, 67)
        Me.slueOperarios.Name = "slueOperarios"
        Me.slueOperarios.Properties.AdvancedModeOptions.Label = "Operario:"
        Me.slueOperarios.Properties.AdvancedModeOptions.LabelAppearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold)
        Me.slueOperarios.Properties.AdvancedModeOptions.LabelAppearance.Options.UseFont = True
        Me.slueOperarios.Properties.AutoHeight = False
        Me.slueOperarios.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.slueOperarios.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.slueOperarios.Properties.NullText = ""
        Me.slueOperarios.Properties.PopupView = Me.slueViewOperarios
        Me.slueOperarios.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.slueOperarios.Size = New System.Drawing.Size(20, 39)
        Me.slueOperarios.TabIndex = 1788
        Me.slueOperarios.Tag = ""
        Me.slueOperarios.Visible = False
        '
        'slueViewOperarios
        '
        Me.slueViewOperarios.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.slueViewOperarios.Name = "slueViewOperarios"
        Me.slueViewOperarios.OptionsFind.FindDelay = 100
        Me.slueViewOperarios.OptionsFind.FindNullPrompt = "Introduzca un Texto a Buscar..."
        Me.slueViewOperarios.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.slueViewOperarios.OptionsView.ShowGroupPanel = False
        '
        'AppointmentGeneral
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(540, 439)
        Me.Controls.Add(Me.txtNombre)
        Me.Controls.Add(Me.slueOperarios)
        Me.Controls.Add(Me.slueAsistencias)
        Me.Controls.Add(Me.dtFecha)
        Me.Controls.Add(Me.chkTodoElDia)
        Me.Controls.Add(Me.deHoraFin)
        Me.Controls.Add(Me.deHoraIni)
        Me.Controls.Add(Me.cmdAceptar)
        Me.Controls.Add(Me.txtDescripcion)
        Me.Controls.Add(Me.dtFechaFin)
        Me.Controls.Add(Me.txtTitulo)
        Me.Controls.Add(Me.cmdEliminar)
        Me.Controls.Add(Me.txtId)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppointmentGeneral"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cita"
        CType(Me.txtDescripcion.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFechaFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitulo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deHoraFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deHoraIni.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTodoElDia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFecha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAsistencias.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueAsistenciasView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueOperarios.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.slueViewOperarios, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdAceptar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtDescripcion As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents dtFechaFin As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtTitulo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdEliminar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents deHoraFin As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents deHoraIni As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents chkTodoElDia As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtFecha As DevExpress.XtraEditors.DateEdit
    Public WithEvents slueAsistencias As DevExpress.XtraEditors.SearchLookUpEdit
    Public WithEvents slueAsistenciasView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents txtNombre As DevExpress.XtraEditors.TextEdit
    Friend WithEvents slueOperarios As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents slueViewOperarios As DevExpress.XtraGrid.Views.Grid.GridView

End Class
