<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlDisponibilidad
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl reemplaza a Dispose para limpiar la lista de componentes.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlDisponibilidad))
        Me.dtInicio = New DevExpress.XtraEditors.DateEdit()
        Me.dtFin = New DevExpress.XtraEditors.DateEdit()
        Me.grdDisponibilidad = New DevExpress.XtraGrid.GridControl()
        Me.grdDisponibilidadView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControlFechas = New DevExpress.XtraEditors.PanelControl()
        Me.cmdOtrasfechas = New DevExpress.XtraEditors.SimpleButton()
        Me.lblInfoCanti = New DevExpress.XtraEditors.LabelControl()
        Me.lblRef = New DevExpress.XtraEditors.LabelControl()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDisponibilidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdDisponibilidadView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlFechas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlFechas.SuspendLayout()
        Me.SuspendLayout()
        '
        'dtInicio
        '
        Me.dtInicio.EditValue = ""
        Me.dtInicio.EnterMoveNextControl = True
        Me.dtInicio.Location = New System.Drawing.Point(0, 0)
        Me.dtInicio.Name = "dtInicio"
        Me.dtInicio.Properties.AdvancedModeOptions.Label = "Inicio:"
        Me.dtInicio.Properties.AutoHeight = False
        Me.dtInicio.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtInicio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtInicio.Properties.DisplayFormat.FormatString = ""
        Me.dtInicio.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtInicio.Properties.EditFormat.FormatString = ""
        Me.dtInicio.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtInicio.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtInicio.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtInicio.Properties.UseReadOnlyAppearance = False
        Me.dtInicio.Size = New System.Drawing.Size(84, 36)
        Me.dtInicio.TabIndex = 1726
        Me.dtInicio.Tag = ""
        '
        'dtFin
        '
        Me.dtFin.EditValue = ""
        Me.dtFin.EnterMoveNextControl = True
        Me.dtFin.Location = New System.Drawing.Point(85, 0)
        Me.dtFin.Name = "dtFin"
        Me.dtFin.Properties.AdvancedModeOptions.Label = "Fin:"
        Me.dtFin.Properties.AutoHeight = False
        Me.dtFin.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.dtFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtFin.Properties.DisplayFormat.FormatString = ""
        Me.dtFin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtFin.Properties.EditFormat.FormatString = ""
        Me.dtFin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.dtFin.Properties.MaskSettings.Set("mask", "dd/MM/yy")
        Me.dtFin.Properties.UseAdvancedMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtFin.Properties.UseReadOnlyAppearance = False
        Me.dtFin.Size = New System.Drawing.Size(84, 36)
        Me.dtFin.TabIndex = 1729
        Me.dtFin.Tag = ""
        '
        'grdDisponibilidad
        '
        Me.grdDisponibilidad.AllowDrop = True
        Me.grdDisponibilidad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.First.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.Last.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.Next.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.Prev.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grdDisponibilidad.EmbeddedNavigator.TextLocation = DevExpress.XtraEditors.NavigatorButtonsTextLocation.None
        Me.grdDisponibilidad.Location = New System.Drawing.Point(0, 37)
        Me.grdDisponibilidad.MainView = Me.grdDisponibilidadView
        Me.grdDisponibilidad.Name = "grdDisponibilidad"
        Me.grdDisponibilidad.Size = New System.Drawing.Size(1026, 366)
        Me.grdDisponibilidad.TabIndex = 1736
        Me.grdDisponibilidad.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdDisponibilidadView})
        '
        'grdDisponibilidadView
        '
        Me.grdDisponibilidadView.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.grdDisponibilidadView.GridControl = Me.grdDisponibilidad
        Me.grdDisponibilidadView.Name = "grdDisponibilidadView"
        Me.grdDisponibilidadView.OptionsView.ShowGroupPanel = False
        '
        'PanelControlFechas
        '
        Me.PanelControlFechas.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlFechas.Controls.Add(Me.cmdOtrasfechas)
        Me.PanelControlFechas.Controls.Add(Me.lblInfoCanti)
        Me.PanelControlFechas.Controls.Add(Me.lblRef)
        Me.PanelControlFechas.Controls.Add(Me.dtInicio)
        Me.PanelControlFechas.Controls.Add(Me.dtFin)
        Me.PanelControlFechas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControlFechas.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlFechas.Name = "PanelControlFechas"
        Me.PanelControlFechas.Size = New System.Drawing.Size(1026, 37)
        Me.PanelControlFechas.TabIndex = 1735
        '
        'cmdOtrasfechas
        '
        Me.cmdOtrasfechas.Appearance.Font = New System.Drawing.Font("Segoe UI", 9.75!)
        Me.cmdOtrasfechas.Appearance.Options.UseFont = True
        Me.cmdOtrasfechas.Appearance.Options.UseTextOptions = True
        Me.cmdOtrasfechas.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.cmdOtrasfechas.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.cmdOtrasfechas.ImageOptions.SvgImage = CType(resources.GetObject("cmdOtrasfechas.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.cmdOtrasfechas.ImageOptions.SvgImageSize = New System.Drawing.Size(16, 16)
        Me.cmdOtrasfechas.Location = New System.Drawing.Point(0, 0)
        Me.cmdOtrasfechas.Name = "cmdOtrasfechas"
        Me.cmdOtrasfechas.PaintStyle = DevExpress.XtraEditors.Controls.PaintStyles.Light
        Me.cmdOtrasfechas.ShowFocusRectangle = DevExpress.Utils.DefaultBoolean.[False]
        Me.cmdOtrasfechas.Size = New System.Drawing.Size(169, 37)
        Me.cmdOtrasfechas.TabIndex = 1736
        Me.cmdOtrasfechas.Text = "Consultar Otras Fechas"
        '
        'lblInfoCanti
        '
        Me.lblInfoCanti.AccessibleName = "COLORSKIN"
        Me.lblInfoCanti.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfoCanti.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblInfoCanti.Appearance.Options.UseFont = True
        Me.lblInfoCanti.Appearance.Options.UseForeColor = True
        Me.lblInfoCanti.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblInfoCanti.Location = New System.Drawing.Point(551, 0)
        Me.lblInfoCanti.Name = "lblInfoCanti"
        Me.lblInfoCanti.Size = New System.Drawing.Size(472, 36)
        Me.lblInfoCanti.TabIndex = 1735
        '
        'lblRef
        '
        Me.lblRef.AccessibleName = "COLORSKIN"
        Me.lblRef.Appearance.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRef.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblRef.Appearance.Options.UseFont = True
        Me.lblRef.Appearance.Options.UseForeColor = True
        Me.lblRef.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblRef.Location = New System.Drawing.Point(169, 0)
        Me.lblRef.Name = "lblRef"
        Me.lblRef.Size = New System.Drawing.Size(382, 36)
        Me.lblRef.TabIndex = 1734
        '
        'ctlDisponibilidad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grdDisponibilidad)
        Me.Controls.Add(Me.PanelControlFechas)
        Me.Name = "ctlDisponibilidad"
        Me.Size = New System.Drawing.Size(1026, 403)
        CType(Me.dtInicio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtInicio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDisponibilidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdDisponibilidadView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlFechas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlFechas.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents dtInicio As DevExpress.XtraEditors.DateEdit
    Public WithEvents dtFin As DevExpress.XtraEditors.DateEdit
    Public WithEvents lblRef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlFechas As DevExpress.XtraEditors.PanelControl
    Public WithEvents lblInfoCanti As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grdDisponibilidad As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdDisponibilidadView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdOtrasfechas As DevExpress.XtraEditors.SimpleButton
End Class
